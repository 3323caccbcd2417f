''' <summary>
''' Shows a small window with a picture and two labels that report the drive named by
''' FrmMain.Seldrive and its volume label, refreshed on each Timer1 tick. Its look is held in
''' fields: colour theme code, picture size, which labels are visible and whether it stays on top.
''' Load reads these fields from the VB per-user settings store under the SettingsSet section, and
''' FormClosing writes them back with the window position. Each context-menu handler changes one
''' field, applies it to the controls, and then calls the matching Check* method so the menu ticks
''' follow the field.
''' </summary>
Public Class FrmInd


    ' theme, iconsize, textlabels
    ' general vars
    Dim Theme As Integer
    ''' <summary>
    ''' Edge length in pixels of the square PictureBox1; only 16, 24 and 32 are applied, and Load
    ''' turns any other stored value into 16.
    ''' </summary>
    Dim IconSize As Integer
    Dim ShowDriveLetter As Boolean
    Dim ShowDriveName As Boolean
    ''' <summary>
    ''' Mirrors Me.TopMost so that FormClosing can save it; OnTopToolStripMenuItem_Click keeps the
    ''' two in step.
    ''' </summary>
    Dim MeOnTop As Boolean

    ''' <summary>
    ''' Closing the window, including through the hide-pane menu item, saves every look field plus
    ''' the current position, so the next Load restores the window where it was left. FrmInfoTip is
    ''' closed too, because Load may have opened it.
    ''' </summary>
    Private Sub FrmInd_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveSetting("Activity Indicator", SettingsSet, "Theme", Theme)
        SaveSetting("Activity Indicator", SettingsSet, "IconSize", IconSize)
        SaveSetting("Activity Indicator", SettingsSet, "ShowDriveLetter", ShowDriveLetter)
        SaveSetting("Activity Indicator", SettingsSet, "ShowDriveName", ShowDriveName)

        SaveSetting("Activity Indicator", SettingsSet, "FormIndTop", Me.Top)
        SaveSetting("Activity Indicator", SettingsSet, "FormIndLeft", Me.Left)
        SaveSetting("Activity Indicator", SettingsSet, "FormIndIsOnTop", MeOnTop)

        FrmInfoTip.Close()
    End Sub

    ''' <summary>
    ''' The arrow keys nudge the window 10 pixels at a time. KeyData.ToString is exactly "Left" only
    ''' when no modifier key is held; Shift+Left gives "Left, Shift", which matches no branch and
    ''' does nothing.
    ''' </summary>
    Private Sub FrmInd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData.ToString = "Left" Then
            Me.Left = Me.Left - 10
        ElseIf e.KeyData.ToString = "Right" Then
            Me.Left = Me.Left + 10
        ElseIf e.KeyData.ToString = "Up" Then
            Me.Top = Me.Top - 10
        ElseIf e.KeyData.ToString = "Down" Then
            Me.Top = Me.Top + 10
        End If

    End Sub

    ''' <summary>
    ''' The form stays hidden while position, size and colours are applied, and is shown only at the
    ''' end, so the user never sees it jump from its designer layout.
    ''' </summary>
    Private Sub FrmInd_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Visible = False

        ' -1 marks a position that was never saved. The stored value comes back as text and is
        ' converted to a number when it is compared and assigned below.
        Dim setFormIndTop As Object = GetSetting("Activity Indicator", SettingsSet, "FormIndTop", -1)
        Dim setFormIndLeft As Object = GetSetting("Activity Indicator", SettingsSet, "FormIndLeft", -1)

        If setFormIndTop < 0 Then
            ' With no saved position, the window is placed against the bottom-right corner of the
            ' primary screen's working area, just above the taskbar.
            Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        Else
            Me.Top = setFormIndTop
        End If

        If setFormIndLeft < 0 Then
            Me.Left = My.Computer.Screen.WorkingArea.Width - Me.Width
        Else
            Me.Left = setFormIndLeft
        End If

        ' General setting
        MeOnTop = GetSetting("Activity Indicator", SettingsSet, "FormIndIsOnTop", True)
        If MeOnTop Then
            Me.TopMost = True
            OnTopToolStripMenuItem.Checked = True
        Else
            Me.TopMost = False
            OnTopToolStripMenuItem.Checked = False
        End If

        IconSize = GetSetting("Activity Indicator", SettingsSet, "IconSize", 16)
        Theme = GetSetting("Activity Indicator", SettingsSet, "Theme", 0)
        ShowDriveLetter = GetSetting("Activity Indicator", SettingsSet, "ShowDriveLetter", True)
        ShowDriveName = GetSetting("Activity Indicator", SettingsSet, "ShowDriveName", True)

        ' The labels are only hidden here, never shown. A false flag hides the label, and a true
        ' flag leaves the designer's visibility as it is.
        If ShowDriveLetter = False Then
            Label2.Visible = False
        End If
        If ShowDriveName = False Then
            Label1.Visible = False
        End If

        ' Timer1 is started before layout finishes. Its ticks run on the UI thread, so the first
        ' one cannot fire until this handler returns.
        Timer1.Enabled = True

        SetTheme()

        ' Only the three supported sizes keep their value, and anything else falls back to 16; for
        ' example, a stored 48 becomes a 16x16 picture. Each branch stacks Label1 directly under
        ' the picture and Label2 under Label1. For example, with PictureBox1.Top at 4 and size 24,
        ' Label1.Top becomes 28.
        If IconSize = 16 Then
            IconSize = 16
            PictureBox1.Size = New System.Drawing.Size(16, 16)
            Label1.Top = PictureBox1.Top + PictureBox1.Height
            Label2.Top = Label1.Top + Label1.Height

        ElseIf IconSize = 32 Then
            IconSize = 32
            PictureBox1.Size = New System.Drawing.Size(32, 32)

            Label1.Top = PictureBox1.Top + PictureBox1.Height
            Label2.Top = Label1.Top + Label1.Height
        ElseIf IconSize = 24 Then
            IconSize = 24
            PictureBox1.Size = New System.Drawing.Size(24, 24)
            Label1.Top = PictureBox1.Top + PictureBox1.Height
            Label2.Top = Label1.Top + Label1.Height
        Else
            IconSize = 16
            PictureBox1.Size = New System.Drawing.Size(16, 16)
            Label1.Top = PictureBox1.Top + PictureBox1.Height
            Label2.Top = Label1.Top + Label1.Height
        End If

        ' The menu ticks are synchronised after the fields are final, including the size fallback
        ' above, so each menu shows what is actually applied.
        CheckBySize()
        CheckByTheme()
        CheckByLabels()

        ' The info tip appears unless the ShowInfoTip setting has been saved as false; nothing in
        ' this form ever writes that setting.
        If GetSetting("Activity Indicator", SettingsSet, "ShowInfoTip", True) Then
            FrmInfoTip.Show()
        End If

        Me.Visible = True

    End Sub

    ''' <summary>
    ''' Theme codes 0 to 6 each set one background for the picture and both labels, with a
    ''' contrasting text colour; code 100 uses LightGray with black text. Codes 7 to 10, and any
    ''' other value, leave the current colours untouched.
    ''' </summary>
    Public Sub SetTheme()

        If Theme = 0 Then
            ' Set theme Blue (DarkBlue, White)
            PictureBox1.BackColor = Color.DarkBlue

            Label1.BackColor = Color.DarkBlue
            Label1.ForeColor = Color.White

            Label2.BackColor = Color.DarkBlue
            Label2.ForeColor = Color.White
        ElseIf Theme = 1 Then
            ' Set theme Gray (Gray, Black)
            PictureBox1.BackColor = Color.Gray

            Label1.BackColor = Color.Gray
            Label1.ForeColor = Color.Black

            Label2.BackColor = Color.Gray
            Label2.ForeColor = Color.Black
        ElseIf Theme = 2 Then
            ' Set theme Silver (Silver, Black)
            PictureBox1.BackColor = Color.Silver

            Label1.BackColor = Color.Silver
            Label1.ForeColor = Color.Black

            Label2.BackColor = Color.Silver
            Label2.ForeColor = Color.Black
        ElseIf Theme = 3 Then
            ' Set theme White (White, Black)
            PictureBox1.BackColor = Color.White

            Label1.BackColor = Color.White
            Label1.ForeColor = Color.Black

            Label2.BackColor = Color.White
            Label2.ForeColor = Color.Black
        ElseIf Theme = 4 Then
            ' Set theme Yellow (Yellow, Blue)
            PictureBox1.BackColor = Color.Yellow

            Label1.BackColor = Color.Yellow
            Label1.ForeColor = Color.Blue

            Label2.BackColor = Color.Yellow
            Label2.ForeColor = Color.Blue
        ElseIf Theme = 5 Then
            ' Set theme Black (Black, White)
            PictureBox1.BackColor = Color.Black

            Label1.BackColor = Color.Black
            Label1.ForeColor = Color.White

            Label2.BackColor = Color.Black
            Label2.ForeColor = Color.White
        ElseIf Theme = 6 Then
            ' Set theme Green (Green, White)
            PictureBox1.BackColor = Color.Green

            Label1.BackColor = Color.Green
            Label1.ForeColor = Color.White

            Label2.BackColor = Color.Green
            Label2.ForeColor = Color.White

        ElseIf Theme = 7 Then

        ElseIf Theme = 8 Then

        ElseIf Theme = 9 Then

        ElseIf Theme = 10 Then

        ElseIf Theme = 100 Then
            ' Set theme Transparent (BackColor, Black)
            PictureBox1.BackColor = Color.LightGray

            Label1.BackColor = Color.LightGray
            Label1.ForeColor = Color.Black

            Label2.BackColor = Color.LightGray
            Label2.ForeColor = Color.Black

        End If

        ' The menu ticks are refreshed after every recolour, so callers only need to set Theme and
        ' call this method.
        CheckByTheme()
    End Sub

    ''' <summary>
    ''' For codes 0 to 6 and 100, exactly one theme item is ticked. Codes 7 to 10 leave the ticks as
    ''' they were, and any other code ticks Blue. Code 2 is shown by AshToolStripMenuItem, matching
    ''' the Silver colours in SetTheme.
    ''' </summary>
    Public Sub CheckByTheme()
        If Theme = 0 Then
            BlueToolStripMenuItem.Checked = True
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 1 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = True
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 2 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = True
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 3 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = True
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 4 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = True
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 5 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = True
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 6 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = True
            TransparentToolStripMenuItem.Checked = False
        ElseIf Theme = 7 Then
        ElseIf Theme = 8 Then
        ElseIf Theme = 9 Then
        ElseIf Theme = 10 Then
        ElseIf Theme = 100 Then
            BlueToolStripMenuItem.Checked = False
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = True
        Else    ' default
            BlueToolStripMenuItem.Checked = True
            GrayToolStripMenuItem.Checked = False
            AshToolStripMenuItem.Checked = False
            WhiteToolStripMenuItem.Checked = False
            YellowToolStripMenuItem.Checked = False
            BlackToolStripMenuItem.Checked = False
            GreenToolStripMenuItem.Checked = False
            TransparentToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every tick, so the labels follow any change to FrmMain.Seldrive. Centering uses
    ''' floating division and then rounds half to even on assignment; for example, a width of 101
    ''' with a 16-pixel picture gives 42.5, which rounds to 42.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            PictureBox1.Left = (Me.Width - PictureBox1.Width) / 2

            ' Dir with vbVolume returns the volume label of the drive path. If any line here
            ' throws, for instance on an unready drive, the remaining updates are skipped for that
            ' tick, and the Catch hides the error until the next tick retries.
            Label1.Text = Dir(FrmMain.Seldrive, vbVolume)
            Label2.Text = FrmMain.Seldrive
            ' The labels are centred after their text is set, because a new text can change their
            ' width; this relies on the labels sizing themselves to their text.
            Label1.Left = (Me.Width - Label1.Width) / 2
            Label2.Left = (Me.Width - Label2.Width) / 2
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        FrmMain.Show()
    End Sub

    ''' <summary>
    ''' Each theme item only stores its code and lets SetTheme recolour and re-tick. The codes must
    ''' match the branches in SetTheme and CheckByTheme.
    ''' </summary>
    Private Sub GrayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrayToolStripMenuItem.Click
        Theme = 1
        SetTheme()
    End Sub

    Private Sub BlueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlueToolStripMenuItem.Click
        Theme = 0
        SetTheme()
    End Sub

    Private Sub AshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AshToolStripMenuItem.Click
        Theme = 2
        SetTheme()
    End Sub

    Private Sub WhiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem.Click
        Theme = 3
        SetTheme()
    End Sub

    Private Sub YellowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YellowToolStripMenuItem.Click
        Theme = 4
        SetTheme()
    End Sub

    Private Sub BlackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem.Click
        Theme = 5
        SetTheme()
    End Sub

    Private Sub GreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GreenToolStripMenuItem.Click
        Theme = 6
        SetTheme()
    End Sub

    ''' <summary>
    ''' Transparent is stored as code 100, not 7, so it skips the empty 7 to 10 branches.
    ''' </summary>
    Private Sub TransparentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransparentToolStripMenuItem.Click
        Theme = 100
        SetTheme()
    End Sub

    ''' <summary>
    ''' The checkbox on FrmMain is cleared before closing, so that form's state shows the pane as
    ''' hidden. Me.Close then raises FormClosing, which saves the settings.
    ''' </summary>
    Private Sub HideThisPaneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideThisPaneToolStripMenuItem.Click
        FrmMain.CheckBox4.Checked = False
        Me.Close()
    End Sub

    Private Sub ShowMainWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowMainWindowToolStripMenuItem.Click
        FrmMain.Show()
    End Sub

    ''' <summary>
    ''' Size items repeat Load's layout: resize the picture, restack both labels under it, then
    ''' re-tick.
    ''' </summary>
    Private Sub X16ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X16ToolStripMenuItem.Click
        IconSize = 16
        PictureBox1.Size = New System.Drawing.Size(16, 16)

        Label1.Top = PictureBox1.Top + PictureBox1.Height
        Label2.Top = Label1.Top + Label1.Height

        CheckBySize()
    End Sub

    ''' <summary>
    ''' This item selects the 32-pixel size.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        IconSize = 32
        PictureBox1.Size = New System.Drawing.Size(32, 32)

        Label1.Top = PictureBox1.Top + PictureBox1.Height
        Label2.Top = Label1.Top + Label1.Height

        CheckBySize()
    End Sub

    ''' <summary>
    ''' Each supported size ticks its own item. Any other value ticks the 16-pixel item, matching
    ''' Load's fallback, and leaves X24ToolStripMenuItem's tick as it was.
    ''' </summary>
    Public Sub CheckBySize()
        If IconSize = 16 Then
            X16ToolStripMenuItem.Checked = True
            ToolStripMenuItem5.Checked = False
            X24ToolStripMenuItem.Checked = False
        ElseIf IconSize = 32 Then
            ToolStripMenuItem5.Checked = True
            X16ToolStripMenuItem.Checked = False
            X24ToolStripMenuItem.Checked = False
        ElseIf IconSize = 24 Then
            ToolStripMenuItem5.Checked = False
            X16ToolStripMenuItem.Checked = False
            X24ToolStripMenuItem.Checked = True
        Else
            X16ToolStripMenuItem.Checked = True
            ToolStripMenuItem5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The menu ticks are copied straight from the flags, so they are correct only when the flags
    ''' are changed before this runs.
    ''' </summary>
    Public Sub CheckByLabels()
        ShowDriveLetterToolStripMenuItem.Checked = ShowDriveLetter
        ShowDriveNameToolStripMenuItem.Checked = ShowDriveName
    End Sub

    ''' <summary>
    ''' Label2 shows the drive itself, so this toggle flips both the flag that FormClosing saves and
    ''' the label's visibility, keeping the two equal.
    ''' </summary>
    Private Sub ShowDriveLetterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDriveLetterToolStripMenuItem.Click
        If ShowDriveLetter = True Then
            ShowDriveLetter = False
            Label2.Visible = False
        ElseIf ShowDriveLetter = False Then
            ShowDriveLetter = True
            Label2.Visible = True
        End If
        CheckByLabels()
    End Sub

    ''' <summary>
    ''' Label1 shows the volume label; this toggles it the same way as the drive-letter item.
    ''' </summary>
    Private Sub ShowDriveNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDriveNameToolStripMenuItem.Click
        If ShowDriveName = True Then
            ShowDriveName = False
            Label1.Visible = False
        ElseIf ShowDriveName = False Then
            ShowDriveName = True
            Label1.Visible = True
        End If
        CheckByLabels()
    End Sub

    Private Sub X24ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X24ToolStripMenuItem.Click
        IconSize = 24
        PictureBox1.Size = New System.Drawing.Size(24, 24)

        Label1.Top = PictureBox1.Top + PictureBox1.Height
        Label2.Top = Label1.Top + Label1.Height

        CheckBySize()
    End Sub

    ''' <summary>
    ''' TopMost is the source of truth. The tick and MeOnTop are copied from it after the flip, so
    ''' all three agree, and FormClosing saves the new state.
    ''' </summary>
    Private Sub OnTopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OnTopToolStripMenuItem.Click
        If Me.TopMost = True Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
        OnTopToolStripMenuItem.Checked = Me.TopMost
        MeOnTop = Me.TopMost
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
    End Sub

End Class
