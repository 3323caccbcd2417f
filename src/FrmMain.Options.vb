' Handles the options, menu and tray side of the main form: checkboxes, menu items and link labels
' that turn features on and off and keep paired controls in step. The keyboard-light feature
' stores the Caps, Num and Scroll lock states when it is taken over (JustGetKeys). It puts them
' back on release (GetKeysExit) by sending a key press for each state that changed since. Several
' menu items mirror a checkbox: the menu click flips the checkbox, and the checkbox handler sets
' the menu's check mark, so the checkbox holds the state. The settings area shows one of three
' panels chosen by ActivePanel, with ActivateTheRightPanel and ResetPanelColors keeping visibility
' and tab colours consistent. Other members check an online version file, read a text file whole,
' add or remove a per-user Run registry value, and merge held log text back on a countdown.
Imports System.IO
Imports System.Net
Imports System.Diagnostics.Process
Imports Microsoft.Win32
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares the current lock states with those JustGetKeys stored, and sends one toggle for
    ''' each that differs. For example, Caps on at capture and off now gives one toggle, which turns
    ''' it on again. JustGetKeys must run first, or the comparison is against whatever the stored
    ''' fields held before.
    ''' </summary>
    Public Sub GetKeysExit()
        CapsLockII = GetKeyState(Keys.Capital)
        NumLockII = GetKeyState(Keys.NumLock)
        ScrollII = GetKeyState(Keys.Scroll)
        If CapsLockI <> CapsLockII Then
            ' An extended key press and its release toggle the lock once.
            keybd_event(VK_CAPS_LOCK, &H14, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(VK_CAPS_LOCK, &H14, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
        If NumLockI <> NumLockII Then
            ' Same toggle as for Caps Lock, applied to Num Lock.
            keybd_event(VK_NUM_LOCK, &H14, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(VK_NUM_LOCK, &H14, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
        If ScrollI <> ScrollII Then
            ' Same toggle again, for Scroll Lock.
            keybd_event(VK_SCRL_LOCK, &H14, KEYEVENTF_EXTENDEDKEY, 0)
            keybd_event(VK_SCRL_LOCK, &H14, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' Fills the stored ("I") lock states that GetKeysExit later compares with. Any exception is
    ''' swallowed, and the earlier stored values then stay in place.
    ''' </summary>
    Public Sub JustGetKeys()
        Try
            CapsLockI = GetKeyState(Keys.Capital)
            NumLockI = GetKeyState(Keys.NumLock)
            ScrollI = GetKeyState(Keys.Scroll)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, _
ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Try

            ' Opens the logs folder under the program folder in Explorer, with focus; any failure
            ' is ignored.
            Shell("Explorer.exe " & Application.StartupPath & "\logs\", AppWinStyle.NormalFocus)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            ' Start is Process.Start, reachable unqualified through the Imports of
            ' System.Diagnostics.Process. It opens the last saved log with its associated program;
            ' a blank or missing path throws and is ignored.
            Start(LastSavedLOG)
        Catch : End Try
    End Sub

    Private Sub CheckKeyboard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckKeyboard.CheckedChanged
        InteractKeyboard = CheckKeyboard.Checked
        ' The key states are taken when the lights are taken over, and given back when released.
        If InteractKeyboard Then
            JustGetKeys()
        Else
            GetKeysExit()
        End If
        ' The three radio buttons that pick the light are only usable while the keyboard feature
        ' is on.
        RadioButton1.Enabled = InteractKeyboard
        RadioButton2.Enabled = InteractKeyboard
        RadioButton3.Enabled = InteractKeyboard
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        ' One handler serves all three buttons. WhichKey takes "caps", "num" or "scroll" from
        ' whichever button is checked, and keeps its old value if none is checked.
        If RadioButton1.Checked Then WhichKey = "caps"
        If RadioButton2.Checked Then WhichKey = "num"
        If RadioButton3.Checked Then WhichKey = "scroll"
    End Sub

    Private Sub CheckRemovable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckRemovable.CheckedChanged
        ' GetDrives is re-run on every change of this option.
        GetDrives()
    End Sub
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmAbout.Show()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyExit()
    End Sub


    Private Sub TrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        NotifyIcon1.Visible = True
    End Sub

    Private Sub ClearLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Reset()
    End Sub

    Private Sub SaveLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Nothing is written when no lines have been logged, so this item never saves an empty
        ' log.
        If LinesLogged < 1 Then
        Else
            SaveLog("normal")
        End If
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
        NotifyIcon1.Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem3.Click
        MyExit()
    End Sub

    Private Sub SaveLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveLogToolStripMenuItem1.Click
        ' Routed through the button's handler, so the menu item and the button behave the same.
        Button2_Click(sender, e)
    End Sub

    Private Sub ClearLogToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLogToolStripMenuItem1.Click
        ' Routed through the clear button's handler, for the same behaviour from both.
        LogClearButton_Click(sender, e)
    End Sub

    Private Sub AboutToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem2.Click
        ' TopMost is dropped before the modal About dialog, so the main form cannot stay above it.
        Me.TopMost = False
        FrmAbout.ShowDialog()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Counts the hold down one step per tick. With a limit of 3, the first three ticks show 2,
        ' 1 and 0, and the fourth tick releases the hold.
        If MaxHoldTime > 0 Then
            MaxHoldTime -= 1
            StatLblSave.Text = "unholding log in " & MaxHoldTime & " secs"
        Else
            ' Unticking CheckHold runs CheckHold_CheckedChanged_1, which merges the held text into
            ' the log. The limit is then reloaded from the saved settings, defaulting to 60.
            CheckHold.Checked = False
            Timer3.Enabled = False
            StatLblSave.Text = "log is free"
            MaxHoldTime = GetSetting("Activity Indicator", SettingsSet, "Maxholdtime", 60)
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' CheckBox3 depends on CheckBox2. Unticking CheckBox2 remembers CheckBox3's state in
        ' LastExtremeState, then clears and disables it; ticking CheckBox2 again restores that
        ' state. Clearing CheckBox3 fires its own handler, which sets LogExtreme to 0.
        If CheckBox2.Checked = False Then
            LastExtremeState = CheckBox3.Checked
            CheckBox3.Checked = False
            CheckBox3.Enabled = False
        Else
            CheckBox3.Enabled = True
            CheckBox3.Checked = LastExtremeState
        End If
    End Sub

    Private Sub CheckOntop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckOntop.CheckedChanged
        ' While Starting is set and CheckBox1 is ticked, changes to this option do not touch
        ' TopMost or the menu.
        If Starting = True And CheckBox1.Checked = True Then
            Exit Sub
        End If
        ' The menu item's check mark is kept equal to this checkbox.
        If CheckOntop.Checked = True Then
            TopMost = True
            StayOnTopToolStripMenuItem.Checked = True
        Else
            TopMost = False
            StayOnTopToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub UpDn1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDn1.ValueChanged
        ' TransactionsLimit follows the spinner; its Decimal value is converted on assignment.
        TransactionsLimit = UpDn1.Value
    End Sub

    Private Sub CheckLimitLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckLimitLog.CheckedChanged

        ' Autosave and the limit spinner only apply while limiting is on; turning limiting off
        ' also clears autosave.
        If CheckLimitLog.Checked = False Then
            CheckAutoSave.Checked = False
            CheckAutoSave.Enabled = False
            UpDn1.Enabled = False
        Else
            CheckAutoSave.Enabled = True
            UpDn1.Enabled = True
        End If

    End Sub

    Private Sub StayOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StayOnTopToolStripMenuItem.Click
        ' The same startup guard as CheckOntop_CheckedChanged applies here.
        If Starting = True And CheckBox1.Checked = True Then Exit Sub
        ' Flips according to the menu's own check mark. Setting CheckOntop raises its handler,
        ' which sets TopMost and the check mark to the same values again.
        If StayOnTopToolStripMenuItem.Checked = False Then
            TopMost = True
            CheckOntop.Checked = True
            StayOnTopToolStripMenuItem.Checked = True
        Else
            TopMost = False
            CheckOntop.Checked = False
            StayOnTopToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, _
ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            ' Kill accepts a wildcard, so every .log file in the logs folder goes. It raises an
            ' error when nothing matches, and that error is ignored here like any other.
            Microsoft.VisualBasic.FileSystem.Kill(Application.StartupPath & "\logs\" & "*.log")
        Catch : End Try
    End Sub

    Private Sub HowToMakeASecongInstanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToMakeASecongInstanceToolStripMenuItem.Click
        FrmGuide1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills TotalSpace, FreeSpace, UsedSpace and PercentUsage for Seldrive. For example, total 500
    ''' and free 125 give used 375 and 75 percent. If an exception stops it partway, fields set
    ''' before it keep their new values and the rest keep their old ones.
    ''' </summary>
    Public Sub CalcSpace()
        Try
            TotalSpace = GetTotalSpace(Seldrive)
            FreeSpace = GetFreeSpace(Seldrive)

            UsedSpace = TotalSpace - FreeSpace

            PercentUsage = UsedSpace / TotalSpace * 100

        Catch : End Try

    End Sub

    Private Sub GoToWebSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToWebSiteToolStripMenuItem.Click
        Try
            Start("http://www.indicator-author.example")
        Catch : End Try
    End Sub

    Private Sub st_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmInd.Show()

    End Sub

    Private Sub LblEnableLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblEnableLog.Click
        ' Ticks the checkbox and also calls its handler directly. The handler therefore gets
        ' Nothing for sender and e, and may run twice when Checked actually changed.
        CheckEnableLog.Checked = True
        CheckEnableLog_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub LblEnableLog_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblEnableLog.MouseDown
        ' Red while the label is pressed; the colour returns on MouseUp.
        LblEnableLog.ForeColor = Color.Red
    End Sub

    Private Sub LblEnableLog_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblEnableLog.MouseUp
        LblEnableLog.ForeColor = Color.FromKnownColor(KnownColor.ControlLightLight)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' LogExtreme mirrors CheckBox3 as 1 or 0.
        If CheckBox3.Checked = True Then
            LogExtreme = 1
        Else
            LogExtreme = 0
        End If
    End Sub

    Private Sub CheckForNewVersionToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click
        Try
            Start("https://sourceforge.net/projects/activityindicat/")
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Downloads a version string and compares it with Application.ProductVersion as System.Version
    ''' values. If the online version is newer, the user is offered the download page; otherwise
    ''' "Uptodate" is shown. A failed download or an unparsable version ends the check silently.
    ''' </summary>
    Public Sub CheckForUpdates()
        Dim FeedBackContent As String

        Dim newversion As Version
        Dim myver As Version

        FeedBackContent = "0"

        Try

            ' The Using block disposes the reader and the WebClient even when reading fails.
            Using client As New WebClient(), reader As New StreamReader(client.OpenRead("https://sourceforge.net/projects/activityindicat/files/Ver/version.txt"))

                FeedBackContent = reader.ReadToEnd()
            End Using

        Catch
            ' A failed download ends the check with no answer, as nothing was checked.
            Exit Sub
        End Try

        Try
            ' Compared part by part, so 5.9 comes before 5.17.
            myver = New Version(Application.ProductVersion)
            newversion = New Version(FeedBackContent)

        Catch ex As Exception
            ' Any parse failure with a message ends the check here, before the comparison.
            If ex.Message <> vbNullString Then
                Exit Sub
            End If


        End Try


        If myver < newversion Then
            ' Yes opens the download page with the default handler, ignoring errors; No just
            ' returns.
            If MsgBox("A newer version is available for download." & vbNewLine & "Do you want to navigate to download site?", vbYesNo) = vbYes Then
                Try

                    Start("https://sourceforge.net/projects/actindicat/")
                Catch ex2 As Exception


                End Try


            Else
                Exit Sub
            End If

        Else
            MsgBox("Uptodate")
        End If


    End Sub

    ''' <summary>
    ''' Returns the whole file as one string. On any failure it puts the exception message into
    ''' ErrInfo and returns Nothing, the default for a String function. ErrInfo is left unchanged on
    ''' success.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String, _
     Optional ByRef ErrInfo As String = "") As String

        Dim strContents As String
        Dim objReader As StreamReader

        Try

            objReader = New StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch Ex As Exception
            ErrInfo = Ex.Message

        End Try

    End Function

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' ShowExtraForm records the choice, so TmrDelay_Tick can show the indicator form again
        ' later.
        If CheckBox4.Checked = True Then
            FrmInd.Show()
            ShowExtraForm = True


            ' The indicator's picture starts as its own form icon.
            FrmInd.PictureBox1.Image = FrmInd.Icon.ToBitmap

        Else
            FrmInd.Close()
            Try
                ' The info tip is closed together with the indicator; an error from closing it is
                ' ignored.
                FrmInfoTip.Close()
            Catch : End Try
            ShowExtraForm = False

        End If

        ' The menu's check mark follows this checkbox.
        ShowExtraIndicatorToolStripMenuItem.Checked = CheckBox4.Checked

    End Sub


    Private Sub TmrDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDelay.Tick
        ' Runs once: it re-shows the indicator form if that was chosen, sets up the shortcut menu
        ' item, then disables its own timer.
        If ShowExtraForm = True Then
            FrmInd.Show()
        Else

        End If

        ' The relative path resolves against the current directory, not StartupPath.
        If System.IO.File.Exists("Interop.IWshRuntimeLibrary.dll") Then
            ' The shortcut item is offered only when the interop file is found, as its handler
            ' uses the IWshRuntimeLibrary types.
            CreateShortcutToDesktopToolStripMenuItem.Visible = True
        Else
            CreateShortcutToDesktopToolStripMenuItem.Visible = False
        End If

        TmrDelay.Enabled = False
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

        If CheckBox5.Checked = True Then
            ' While blinking is on, the form shows the tray icon's current image.
            BlinkMyIcon = True

            Me.Icon = NotifyIcon1.Icon
        Else
            BlinkMyIcon = False   ' Me.Icon must be set to something

            Me.Icon = My.Resources.Logo_new
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            Try
                ' Adds or removes a Run value named after the product and pointing at this
                ' executable; registry errors are ignored either way.
                RunAtStartup(Application.ProductName, Application.ExecutablePath)
            Catch : End Try

        Else
            Try
                RemoveValue(Application.ProductName)
            Catch : End Try
        End If
    End Sub

    ''' <summary>
    ''' CreateSubKey opens the current user's Run key writable, creating it if absent. The value
    ''' named ApplicationName is written through that returned key, so the program is listed to
    ''' start at this user's sign-in.
    ''' </summary>
    Public Sub RunAtStartup(ByVal ApplicationName As String, ByVal ApplicationPath As String)

        Dim Key As RegistryKey
        Key = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")

        With Key
            .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            .SetValue(ApplicationName, ApplicationPath)
        End With
        Key.Close()
    End Sub

    ''' <summary>
    ''' Deleting with False does not throw when the value is absent, so removing twice is harmless.
    ''' </summary>
    Public Sub RemoveValue(ByVal ApplicationName As String)
        Dim Key As RegistryKey

        Key = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        With Key
            .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            .DeleteValue(ApplicationName, False)
        End With
        Key.Close()
    End Sub

    Private Sub mnuLink1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnuLink1.LinkClicked
        ' ActivePanel picks which of the three settings panels is shown.
        ActivePanel = 1
        ActivateTheRightPanel()
    End Sub

    Private Sub mnuLink2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnuLink2.LinkClicked
        ActivePanel = 2
        ActivateTheRightPanel()
    End Sub

    Private Sub mnuLink3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles mnuLink3.LinkClicked
        ActivePanel = 3
        ActivateTheRightPanel()
    End Sub

    Private Sub CreateShortcutToDesktopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateShortcutToDesktopToolStripMenuItem.Click
        Try
            ' Wrapped in Try, so a failure to create the desktop shortcut is ignored.
            Create_ShortCut(Application.ExecutablePath, "Desktop", "Activity Indicator (Settings1)", _
           "settings1", Application.StartupPath, IWshRuntimeLibrary.WshWindowStyle.WshNormalFocus, 0)
        Catch : End Try
    End Sub

    Private Sub CheckWrap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckWrap.CheckedChanged
        If CheckWrap.Checked = True Then
            ' The log box's word wrap follows the checkbox.
            logRTextBox.WordWrap = True
        Else
            logRTextBox.WordWrap = False
        End If
    End Sub

    Private Sub CheckHold_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckHold.CheckedChanged
        ' Ticking starts the countdown that Timer3_Tick runs down.
        If CheckHold.Checked = True Then
            Timer3.Enabled = True
            StatLblSave.Text = "unholding log in " & MaxHoldTime & " secs"
        Else
            ' The held text must be appended before HoldRTextBox is emptied, or it would be lost.
            logRTextBox.Text = logRTextBox.Text & HoldRTextBox.Text
            ' The log scrolls to its last line after the merge.
            SendMessage(logRTextBox.Handle, WM_VSCROLL, SB_BOTTOM, 0)
            HoldRTextBox.Text = ""
            Timer3.Enabled = False
            StatLblSave.Text = ""
            ' The next hold starts again from the saved limit, defaulting to 60.
            MaxHoldTime = GetSetting("Activity Indicator", SettingsSet, "Maxholdtime", 60)
        End If

    End Sub

    Private Sub ChkShowActivity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkShowActivity.CheckedChanged
        ' DoNotSaveThis skips saving for one call only, as it is reset to False at the end.
        ' SaveSetting stores the value in the registry under the program's VB settings section.
        If DoNotSaveThis = False Then SaveSetting("Activity Indicator", SettingsSet, "ShowActityWindow", ChkShowActivity.Checked)
        If ChkShowActivity.Checked = True Then
            FrmLatestLines.Show()
        Else

            FrmLatestLines.Close()
        End If
        ShowActivityPanelToolStripMenuItem.Checked = ChkShowActivity.Checked
        DoNotSaveThis = False
    End Sub

    Private Sub ShowActivityPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowActivityPanelToolStripMenuItem.Click

        ' Flipping Checked raises the handler, and the direct call below runs it again, so each
        ' click shows or closes the form and saves twice.
        If ChkShowActivity.Checked = True Then
            ChkShowActivity.Checked = False
        Else
            ChkShowActivity.Checked = True
        End If
        ChkShowActivity_CheckedChanged(Nothing, Nothing)
        ShowActivityPanelToolStripMenuItem.Checked = ChkShowActivity.Checked

    End Sub

    Private Sub ShowExtraIndicatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowExtraIndicatorToolStripMenuItem.Click
        ' Only flips CheckBox4; its CheckedChanged handler does the showing, closing and
        ' check-mark update.
        If CheckBox4.Checked = True Then
            CheckBox4.Checked = False
        Else
            CheckBox4.Checked = True
        End If
        ShowExtraIndicatorToolStripMenuItem.Checked = CheckBox4.Checked
    End Sub


    Private Sub Panel4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4.DoubleClick
        ' Shows the form size as text, such as "{Width=800, Height=600}".
        MsgBox(Me.Size.ToString)
    End Sub

    ''' <summary>
    ''' Shows the panel of ActivePanel at the first panel's place (3 with the log filters) and
    ''' hides the others.
    ''' </summary>
    Public Sub ActivateTheRightPanel()
        ' Panels 2 and 3 take panel 1's bounds, so all three occupy one place and only visibility
        ' decides which is seen.
        PanGen2.Bounds = PanGen1.Bounds
        PanGen3.Bounds = PanGen1.Bounds
        PanGen1.Visible = (ActivePanel = 1)
        PanGen2.Visible = (ActivePanel = 2)
        PanGen3.Visible = (ActivePanel = 3)
        GroupBox5.Visible = PanGen3.Visible
        ResetPanelColors()
    End Sub

    ''' <summary>
    ''' The tab matching ActivePanel turns ForestGreen and the others DimGray, and each icon copies
    ''' its tab's colour. A value outside 1 to 3 leaves the tab colours as they were.
    ''' </summary>
    Public Sub ResetPanelColors()
        If ActivePanel = 1 Then
            Panel1.BackColor = Color.ForestGreen
            Panel2.BackColor = Color.DimGray
            Panel3.BackColor = Color.DimGray
        ElseIf ActivePanel = 2 Then
            Panel1.BackColor = Color.DimGray
            Panel2.BackColor = Color.ForestGreen
            Panel3.BackColor = Color.DimGray
        ElseIf ActivePanel = 3 Then
            Panel1.BackColor = Color.DimGray
            Panel2.BackColor = Color.DimGray
            Panel3.BackColor = Color.ForestGreen
        End If
        PicMnu1.BackColor = Panel1.BackColor
        PicMnu2.BackColor = Panel2.BackColor
        PicMnu3.BackColor = Panel3.BackColor
    End Sub

    Private Sub Panel1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseHover, PicMnu1.MouseHover, Lblpnl1.MouseHover
        ' Resets first, so only the hovered tab is dark green, even when it is the active one; the
        ' icons then copy the new colours.
        ResetPanelColors()

        Panel1.BackColor = Color.DarkGreen
        PicMnu1.BackColor = Panel1.BackColor
        PicMnu2.BackColor = Panel2.BackColor
        PicMnu3.BackColor = Panel3.BackColor
    End Sub

    Private Sub Panel2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseHover, PicMnu2.MouseHover, Lblpnl2.MouseHover
        ' Same hover highlight for the second tab.
        ResetPanelColors()
        Panel2.BackColor = Color.DarkGreen
        PicMnu1.BackColor = Panel1.BackColor
        PicMnu2.BackColor = Panel2.BackColor
        PicMnu3.BackColor = Panel3.BackColor
    End Sub

    Private Sub Panel3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.MouseHover, Lblpnl3.MouseHover, PicMnu3.MouseHover
        ' Same hover highlight for the third tab.
        ResetPanelColors()
        Panel3.BackColor = Color.DarkGreen
        PicMnu1.BackColor = Panel1.BackColor
        PicMnu2.BackColor = Panel2.BackColor
        PicMnu3.BackColor = Panel3.BackColor
    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub


    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click, Lblpnl1.Click, PicMnu1.Click
        ' Clicking the tab, its label or its icon goes through the same path as the link.
        mnuLink1_LinkClicked(Nothing, Nothing)
    End Sub

    Private Sub Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Click, Lblpnl2.Click, PicMnu2.Click
        mnuLink2_LinkClicked(Nothing, Nothing)
    End Sub

    Private Sub Panel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Click, Lblpnl3.Click, PicMnu3.Click
        mnuLink3_LinkClicked(Nothing, Nothing)
    End Sub

    Private Sub Pnl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pnl1.Paint

    End Sub

    Private Sub PanGen1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanGen1.MouseHover, PanGen2.MouseHover, PanGen3.MouseHover, MenuStrip1.MouseHover, Panel5.MouseHover
        ' Hovering outside the tabs clears any hover highlight.
        ResetPanelColors()
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        FrmIcons.Show()
    End Sub

    Private Sub TmrBrowse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrBrowse.Tick
        ' Polled: the delete link shows only while the logs folder holds any file, not just .log
        ' files. The open-last link shows only while LastSavedLOG is non-blank. If the folder is
        ' missing, neither link's visibility changes.
        Dim logsFolder As String = Application.StartupPath & "\logs\"
        If Directory.Exists(logsFolder) Then
            If Directory.GetFiles(logsFolder).Length > 0 Then
                LinkLabel5.Visible = True
            Else
                LinkLabel5.Visible = False
            End If
            If Trim(LastSavedLOG) <> "" Then
                LinkLabel3.Visible = True
            Else
                LinkLabel3.Visible = False
            End If
        End If
    End Sub

    Private Sub TmrDonation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDonation.Tick
        ' A one-shot timer: the form is shown once and the timer then disables itself.
        FrmDonation.Show()
        TmrDonation.Enabled = False
    End Sub

    Private Sub WhyAskingForDonationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhyAskingForDonationToolStripMenuItem.Click
        FrmExplainDonations.Show()
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        FrmUDP.ShowDialog()
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' UDP controls show only while this option is on. Turning it off sends "OFF" plus
        ' TargetOutput when that is zero or more (2 gives "OFF2"), or just "OFF" when it is
        ' negative.
        If CheckBox7.Checked = True Then
            LinkLabel6.Visible = True
            STlblUDP.Visible = True
        Else
            LinkLabel6.Visible = False
            STlblUDP.Visible = False
            If TargetOutput >= 0 Then
                UDPSend("OFF" & TargetOutput)
            Else
                UDPSend("OFF")
            End If
        End If
    End Sub

    Private Sub STlblUDP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STlblUDP.Click

    End Sub

    Private Sub Pnl1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pnl1.MouseHover, Pnl6.MouseHover
        ' Pnl1 and Pnl6 change colour together, so the pair highlights as one control.
        Pnl1.BackColor = Color.FromArgb(0, 66, 118)
        Pnl6.BackColor = Color.FromArgb(0, 66, 118)
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub Pnl1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pnl1.MouseLeave, Pnl6.MouseLeave
        Pnl1.BackColor = Color.DarkCyan
        Pnl6.BackColor = Color.DarkCyan
    End Sub


    Private Sub Label3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseHover, Label6.MouseHover
        ' Hovering the labels gives the same highlight as hovering the panels beneath them.
        Pnl1.BackColor = Color.FromArgb(0, 66, 118)
        Pnl6.BackColor = Color.FromArgb(0, 66, 118)
    End Sub

    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave, Label6.MouseLeave
        Pnl1.BackColor = Color.DarkCyan
        Pnl6.BackColor = Color.DarkCyan
    End Sub

    Private Sub Label3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseClick, Label6.MouseClick
        ' Clicking the labels or the panels opens the same form.
        FrmDonation.Show()
    End Sub

    Private Sub Pnl1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pnl1.MouseClick, Pnl6.MouseClick
        FrmDonation.Show()
    End Sub

    Private Sub STlblUDP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles STlblUDP.DoubleClick

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, before the base form releases
        ' its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
