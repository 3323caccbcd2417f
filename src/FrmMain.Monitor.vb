' Watches one chosen drive for file system changes, signals activity through the tray icon and
' optional extras, and can keep a filtered log of each change. A watcher event reaches
' HotSpotFileSystemWatcher_Changed. That handler passes the text to LogChange and raises the dirty
' flag through DataNew. IconActive then shows the active image, runs the chosen interactions (lock
' key, UDP, sound, Smartie value) and restarts Timer1, whose single tick calls IconInactive to
' return to idle. Settings are read in Load from the per-user VB settings store. They are written
' back only when MyExit sets inExit, because any other close is turned into hiding to the tray.
' Picking a drive sets TextBox1, whose handler sets Path and re-arms the watcher through FSInit.
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starting stays True for the whole restore, until the last line of this handler. Each
    ''' GetSetting falls back to the control's current designer value, so a missing key leaves the
    ''' control as it is.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Starting = True
        ' The program's argument names the settings set, so a second instance keeps its own.
        If PassedCommand = "" Then
            SettingsSet = "Default"
        Else
            SettingsSet = PassedCommand
        End If
        ' The window bounds come first. The rest of the restored values are applied to controls,
        ' whose own handlers may run as each one is set.
        Me.Height = GetSetting("Activity Indicator", SettingsSet, "Height", Me.Height)
        Me.Width = GetSetting("Activity Indicator", SettingsSet, "Width", Me.Width)
        Me.Top = GetSetting("Activity Indicator", SettingsSet, "Top", Me.Top)
        Me.Left = GetSetting("Activity Indicator", SettingsSet, "Left", Me.Left)
        ActivePanel = GetSetting("Activity Indicator", SettingsSet, "ActivePanel", 1)
        CheckBox1.Checked = GetSetting("Activity Indicator", SettingsSet, "Intray", CheckBox1.Checked)
        HScrollBar1.Value = GetSetting("Activity Indicator", SettingsSet, "Response", HScrollBar1.Value)
        ' Set after HScrollBar1 is restored, so Timer1 starts with the saved response time rather
        ' than the designer's value.
        Timer1.Interval = HScrollBar1.Value
        CheckChanged.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckChanged", CheckChanged.Checked)
        CheckDeleted.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckDeleted", CheckDeleted.Checked)
        CheckTime.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckTime", CheckTime.Checked)
        CheckOmit.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckOmit", CheckOmit.Checked)
        TextOmit.Text = GetSetting("Activity Indicator", SettingsSet, "TextOmit", TextOmit.Text)
        CheckRemovable.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckRemovable", CheckRemovable.Checked)
        ' CheckSplash is read from the "General" section, so it is shared by every settings set,
        ' unlike the keys around it.
        CheckSplash.Checked = GetSetting("Activity Indicator", "General", "CheckSplash", CheckSplash.Checked)
        CheckEnableLog.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckEnableLog", CheckEnableLog.Checked)
        ' Only a stored value of exactly 1 counts as on; 0 or any other number gives False.
        LastExtremeState = (GetSetting("Activity Indicator", "Smartie", "LogExtreme", 0) = 1)
        CheckBox2.Checked = GetSetting("Activity Indicator", SettingsSet, "InteractWithSmartie", CheckBox2.Checked)
        CheckLimitLog.Checked = GetSetting("Activity Indicator", SettingsSet, "LogLimit", CheckLimitLog.Checked)
        CheckAutoSave.Checked = GetSetting("Activity Indicator", SettingsSet, "AutoSave", CheckAutoSave.Checked)
        UpDn1.Value = GetSetting("Activity Indicator", SettingsSet, "TransactionsLimit", UpDn1.Value)
        ' TransactionsLimit mirrors the restored up-down value, and the limit check in
        ' ActWithLogEnabled compares against it.
        TransactionsLimit = UpDn1.Value
        TextSave.Text = GetSetting("Activity Indicator", SettingsSet, "Textsave", TextSave.Text)
        IconIndex = GetSetting("Activity Indicator", SettingsSet, "IconIndex", 0)
        FrmIcons.ApplyIconSet(IconIndex)
        WhichKey = GetSetting("Activity Indicator", SettingsSet, "WhichKey", "")
        ' Any stored value other than caps, num or scroll leaves all three radio buttons
        ' unchecked.
        RadioButton1.Checked = (WhichKey = "caps")
        RadioButton2.Checked = (WhichKey = "num")
        RadioButton3.Checked = (WhichKey = "scroll")
        CheckKeyboard.Checked = GetSetting("Activity Indicator", SettingsSet, "InteractKeyboard", False)
        MaxHoldTime = GetSetting("Activity Indicator", SettingsSet, "Maxholdtime", 60)
        CheckOntop.Checked = GetSetting("Activity Indicator", SettingsSet, "StayOnTop", CheckOntop.Checked)
        CheckSaveOnExit.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckSaveOnExit", CheckSaveOnExit.Checked)
        TextInc.Text = GetSetting("Activity Indicator", SettingsSet, "TextInc", TextInc.Text)
        CheckInc.Checked = GetSetting("Activity Indicator", SettingsSet, "CheckInc", CheckInc.Checked)
        CheckBox4.Checked = GetSetting("Activity Indicator", SettingsSet, "ShowExtraForm", False)
        CheckBox5.Checked = GetSetting("Activity Indicator", SettingsSet, "BlinkMyIcon", False)
        CheckBox6.Checked = GetSetting("Activity Indicator", SettingsSet, "StartWithWinows", CheckBox6.Checked)
        CheckWrap.Checked = GetSetting("Activity Indicator", SettingsSet, "TextWrap", CheckWrap.Checked)
        TargetIP = GetSetting("Activity Indicator", SettingsSet, "TargetIP", "")
        TargetPort = GetSetting("Activity Indicator", SettingsSet, "TargetPort", "")
        TargetOutput = GetSetting("Activity Indicator", SettingsSet, "TargetOutput", 0)
        CheckBox7.Checked = GetSetting("Activity Indicator", SettingsSet, "LANBroadcast", CheckBox7.Checked)
        CheckBox8.Checked = GetSetting("Activity Indicator", SettingsSet, "MakeSound", CheckBox8.Checked)
        ' Sound type 1, 2 or 3 selects Beep, Asterisk or Exclamation in IconActive. A stored 0
        ' leaves all three buttons unchecked, so no sound plays even with CheckBox8 on.
        Dim x As Integer = GetSetting("Activity Indicator", SettingsSet, "SoundType", 0)
        RadioButton4.Checked = (x = 1)
        RadioButton5.Checked = (x = 2)
        RadioButton6.Checked = (x = 3)
        ' DoNotSaveThis is True only while ChkShowActivity gets its restored value, so any handler
        ' triggered by this assignment sees it set.
        DoNotSaveThis = True
        ChkShowActivity.Checked = GetSetting("Activity Indicator", SettingsSet, "ShowActityWindow", False)
        DoNotSaveThis = False

        ' The drive list must be filled before the saved drive is applied, because the fallback on
        ' the next line takes the first listed drive. Assigning TextBox1.Text runs
        ' TextBox1_TextChanged, which starts watching that drive.
        GetDrives()
        TextBox1.Text = GetSetting("Activity Indicator", SettingsSet, "Drive", "")
        If TextBox1.Text = "" And ComboBox1.Items.Count > 0 Then TextBox1.Text = ComboBox1.Items(0)
        ActivateTheRightPanel()
        EnableDisableLogComponents()
        JustGetKeys()
        Timer2.Enabled = True
        TmrBrowse.Enabled = True
        TmrDelay.Enabled = True
        ' The donation timer runs only when Donated is 0.
        If Donated = 0 Then TmrDonation.Enabled = True

        ' NewInstallation appears only on the first run. The flag is saved at once, so later
        ' starts skip it even if the program ends abnormally.
        If My.Settings.FirstRun Then
            NewInstallation.Show()
            My.Settings.FirstRun = False
            My.Settings.Save()
        End If
        NotifyIcon1.Visible = True
        Starting = False
    End Sub

    ''' <summary>
    ''' Close here does not end the program: inExit is still False at startup, so FormClosing
    ''' cancels the close and only hides the window.
    ''' </summary>
    Private Sub FrmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Start in tray: once shown, the window goes to the tray as the Tray button sends it.
        If CheckBox1.Checked Then Close()
    End Sub

    ''' <summary>
    ''' Serves two purposes. An ordinary close (the X, Cancel, start in tray) is cancelled and the
    ''' form is hidden with the tray icon left in place. Only after MyExit has set inExit does it
    ''' dispose the tray icon, save every setting, release the lock key, save the log if asked, send
    ''' the LAN off message and close FrmInd.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If FrmIcons.Visible Then FrmIcons.Close()
        Me.Hide()
        If inExit = False Then
            e.Cancel = True
            FrmIcons.Close()
            FrmAbout.Close()
            Me.Visible = False
            If HasTaskbar Then ShowInTaskbar = False
        Else
            NotifyIcon1.Visible = False
            NotifyIcon1.Dispose()
            ' Bounds are saved only in the normal state, so a maximized or minimized window never
            ' overwrites the remembered normal size and position.
            If (Me.WindowState = FormWindowState.Maximized) Then
                'don't Save Width & Height
            ElseIf Me.WindowState = FormWindowState.Minimized Then
            Else
                SaveSetting("Activity Indicator", SettingsSet, "Height", Me.Height) 'Save Position & Width 
                SaveSetting("Activity Indicator", SettingsSet, "Width", Me.Width)
                SaveSetting("Activity Indicator", SettingsSet, "Top", Me.Top)
                SaveSetting("Activity Indicator", SettingsSet, "Left", Me.Left)
            End If
            'auto save on exit
            SaveSetting("Activity Indicator", SettingsSet, "ActivePanel", ActivePanel)
            SaveSetting("Activity Indicator", SettingsSet, "Intray", CheckBox1.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "Response", HScrollBar1.Value)
            SaveSetting("Activity Indicator", SettingsSet, "Drive", TextBox1.Text)

            SaveSetting("Activity Indicator", SettingsSet, "CheckChanged", CheckChanged.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "CheckDeleted", CheckDeleted.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "CheckTime", CheckTime.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "CheckOmit", CheckOmit.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "TextOmit", TextOmit.Text)
            SaveSetting("Activity Indicator", SettingsSet, "CheckRemovable", CheckRemovable.Checked)
            SaveSetting("Activity Indicator", "General", "CheckSplash", CheckSplash.Checked)
            '---- new 01.06.2005
            SaveSetting("Activity Indicator", SettingsSet, "CheckEnableLog", CheckEnableLog.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "InteractWithSmartie", CheckBox2.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "LogLimit", CheckLimitLog.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "AutoSave", CheckAutoSave.Checked)
            ' TransactionsLimit is stored, not UpDn1.Value; Load reads this key back into UpDn1.
            SaveSetting("Activity Indicator", SettingsSet, "TransactionsLimit", TransactionsLimit)
            SaveSetting("Activity Indicator", SettingsSet, "Textsave", TextSave.Text)
            SaveSetting("Activity Indicator", SettingsSet, "IconIndex", IconIndex)
            ' The InteractKeyboard variable is stored under this key, and Load restores it into
            ' CheckKeyboard.Checked.
            SaveSetting("Activity Indicator", SettingsSet, "InteractKeyboard", InteractKeyboard)
            SaveSetting("Activity Indicator", SettingsSet, "WhichKey", WhichKey)
            ' Written as a constant 60, so once any exit has saved, Load reads 60 into
            ' MaxHoldTime.
            SaveSetting("Activity Indicator", SettingsSet, "Maxholdtime", 60)
            SaveSetting("Activity Indicator", SettingsSet, "StayOnTop", CheckOntop.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "CheckSaveOnExit", CheckSaveOnExit.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "TextInc", TextInc.Text)
            SaveSetting("Activity Indicator", SettingsSet, "CheckInc", CheckInc.Checked)
            '--------- clear smartie settings for safety 
            SaveSetting("Activity Indicator", "Smartie", "Activity", 0)
            SaveSetting("Activity Indicator", "Smartie", "Detailed", " ")
            '-------------- 5.11
            SaveSetting("Activity Indicator", "Smartie", "LogExtreme", LogExtreme)
            '----------- 5.12
            SaveSetting("Activity Indicator", SettingsSet, "ShowExtraForm", ShowExtraForm)
            SaveSetting("Activity Indicator", SettingsSet, "BlinkMyIcon", BlinkMyIcon)
            SaveSetting("Activity Indicator", SettingsSet, "StartWithWinows", CheckBox6.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "TextWrap", CheckWrap.Checked)
            '--------------- 5.13
            SaveSetting("Activity Indicator", SettingsSet, "LANBroadcast", CheckBox7.Checked)
            '----------- 5.17 new sound settings
            Dim x As Integer
            If RadioButton4.Checked Then
                x = 1
            ElseIf RadioButton5.Checked Then
                x = 2
            ElseIf RadioButton6.Checked Then
                x = 3
            End If
            SaveSetting("Activity Indicator", SettingsSet, "MakeSound", CheckBox8.Checked)
            SaveSetting("Activity Indicator", SettingsSet, "SoundType", x)
            '--- get keys off
            If CheckKeyboard.Checked Then GetKeysExit()
            If CheckSaveOnExit.Checked Then SaveLog("exiting")
            ' The off message carries the output number when one is set. For example, TargetOutput
            ' 2 sends "OFF2" and 0 sends "OFF", matching the "ON" form in IconActive.
            If CheckBox7.Checked Then
                If TargetOutput > 0 Then
                    UDPSend("OFF" & TargetOutput)
                Else
                    UDPSend("OFF")
                End If
            End If
            FrmInd.Close()
        End If
    End Sub
    ''' <summary>
    ''' The only place in this form that sets inExit, so it is the only path on which FormClosing
    ''' saves settings and shuts down instead of hiding. Both the Exit button and the Exit menu item
    ''' call it.
    ''' </summary>
    Friend Sub MyExit()
        inExit = True
        Me.Close()
    End Sub

    '------------------------------- RESET MENU
    Private Sub HotSpotFileSystemWatcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles HotSpotFileSystemWatcher.Changed, HotSpotFileSystemWatcher.Deleted, HotSpotFileSystemWatcher.Renamed, HotSpotFileSystemWatcher.Created
        ' Each logged text begins with a fixed word. ActWithLogEnabled tests its first six
        ' characters against "Change" and "Delete", so those prefixes must stay as they are.
        Select Case e.ChangeType    ' log
            Case IO.WatcherChangeTypes.Created
                LogChange("Create: " & e.FullPath)
            Case IO.WatcherChangeTypes.Changed
                LogChange("Change: " & e.FullPath)
            Case IO.WatcherChangeTypes.Deleted
                LogChange("Delete: " & e.FullPath)
            Case IO.WatcherChangeTypes.Renamed
                LogChange("Rename: " & e.FullPath)
            Case IO.WatcherChangeTypes.All
                LogChange("All: " & e.FullPath)
            Case IO.WatcherChangeTypes.Created Or IO.WatcherChangeTypes.Deleted
                ' Do Nothing
        End Select
        ' Only paths that are not existing folders raise activity. A change reported on a folder
        ' itself is ignored, while a deleted folder no longer exists and so still counts.
        If Directory.Exists(e.FullPath) = False Then DataNew()
    End Sub
    ''' <summary>
    ''' Only the change from clean to dirty calls IconActive. Further events during one blink do not
    ''' repeat the sound, key or UDP message and do not restart Timer1.
    ''' </summary>
    Public Sub DataNew()
        If dirty = False Then
            dirty = True
            IconActive()
        End If
    End Sub

    ''' <summary>
    ''' Only the change from dirty to clean calls IconActive, which then shows the inactive image
    ''' and stops before any interaction.
    ''' </summary>
    Public Sub DataVisited()
        If dirty = True Then
            dirty = False
            IconActive()
        End If
    End Sub
    ''' <summary>
    ''' Used by the log limit in ActWithLogEnabled and by the Clear button. It empties the main log,
    ''' drops the dirty state and zeroes the counter that the limit compares against.
    ''' </summary>
    Public Sub Reset()
        LogClear()      ' Reset Log Activity & Log, Icon back to original state, Clear Tally
        DataVisited()
        LinesLogged = 0
        StatLbl3.Text = "   Activities: " & LinesLogged
    End Sub

    '------------------------------------- LOG REPORTING

    Private Delegate Sub AppendTextBoxDelegate(ByVal TB As RichTextBox, ByVal txt As String)

    ''' <summary>
    ''' Any exception from AppendText is dropped, so a failed append loses only that one line.
    ''' </summary>
    Private Sub AppendTextBox(ByVal TB As RichTextBox, ByVal txt As String)
        ' InsertInTimer reaches here from a pool thread (Task.Run). Invoke re-enters this method
        ' on the UI thread with the same arguments, which then takes the Else branch.
        If TB.InvokeRequired Then
            TB.Invoke(New AppendTextBoxDelegate(AddressOf AppendTextBox), New Object() {TB, txt})
            ' GUI update only allowed from GUI thread
        Else
            ' calls from other threads must go here...
            ' GUI element & other code here
            Try
                TB.AppendText(txt)
            Catch ex As Exception
            End Try
        End If
    End Sub 'AppendTextBox

    ''' <summary>
    ''' Each watcher event: the Smartie line value, then the log through ActWithLogEnabled.
    ''' </summary>
    Private Sub LogChange(ByVal s As String)
        ' The Smartie detail value is written for every event when both conditions hold, before
        ' and regardless of the log filters.
        If CheckBox2.Checked And LogExtreme = 1 Then SaveSetting("Activity Indicator", "Smartie", "Detailed", s)
        If CheckEnableLog.Checked Then ActWithLogEnabled(s)
    End Sub

    ''' <summary>
    ''' With CheckTime on, the line is prefixed with Now in its default text form and three spaces.
    ''' </summary>
    Private Sub InsertInLog(ByVal s As String)
        If CheckTime.Checked Then s = Now & "   " & s
        AppendTextBox(logRTextBox, s & vbNewLine)
        ' The activity panel is a default instance, so it is reached on the UI thread.
        Module1.Invoke(Me, Sub()
                               ' ChkShowActivity is read inside the delegate, so the check and the
                               ' append to FrmLatestLines happen together on the UI thread.
                               If ChkShowActivity.Checked Then AppendTextBox(FrmLatestLines.RichTextBox1, s & vbNewLine)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Writes to the hold box instead of the main log, and nothing here counts toward LinesLogged.
    ''' </summary>
    Private Sub InsertInTimer(ByVal s As String)
        If CheckTime.Checked Then s = Now & "   " & s
        AppendTextBox(HoldRTextBox, s & vbNewLine)
    End Sub

    ''' <summary>
    ''' Saves the log pane to the logs folder under the name that TextSave chooses.
    ''' </summary>
    Public Sub SaveLog(ByVal mode As String)
        ' The name comes from TextSave, trimmed and compared without case. For "drive", Seldrive
        ' "C:\" loses its colon and has its backslash turned into an underscore, giving C_.log.
        ' Any other text is used as the name itself, so "mylog" gives mylog.log. A fixed name such
        ' as "default" is overwritten on each save.
        Dim name As String
        Select Case LCase(Trim(TextSave.Text))
            Case "default"
                name = "default"
            Case "time"
                ' Dashes are used instead of colons, which are not allowed in file names.
                name = Format(Now, "HH-mm-ss")
            Case "datetime"
                name = Format(Now, "yyyy-MM-dd_HH-mm-ss")
            Case "drive"
                name = Replace(Replace(Replace(Seldrive, ":", ""), "\", "_"), "/", "_")
            Case Else
                name = Trim(TextSave.Text)
        End Select
        Dim logsFolder As String = Application.StartupPath & "\logs\"
        ' CreateDirectory does nothing when the folder already exists, so the save never depends
        ' on a prior run.
        Directory.CreateDirectory(logsFolder)
        ' LastSavedLOG is updated only when the write succeeded; a failure is reported only in the
        ' status bar.
        If SaveTextToFile(logRTextBox.Text, logsFolder & name & ".log") Then
            LastSavedLOG = logsFolder & name & ".log"
            StatLblSave.Text = "log saved as " & name & ".log"
        Else
            StatLblSave.Text = "log not saved"
        End If
    End Sub

    ''' <summary>
    ''' While dirty, shows the active image and runs the chosen interactions; otherwise the
    ''' inactive image. Timer1's tick ends the blink.
    ''' </summary>
    Public Sub IconActive()
        ' The image follows dirty, so the same call draws both states. IconInactive and
        ' DataVisited clear dirty first and call this to draw the idle image.
        Dim img As Image = PicInactive.Image
        If dirty Then img = PicActive.Image
        NotifyIcon1.Icon = Icon.FromHandle(CType(img, Bitmap).GetHicon())
        PicPreviewIcon.Image = img
        If ShowExtraForm Then FrmInd.PictureBox1.Image = img
        If BlinkMyIcon Then Me.Icon = NotifyIcon1.Icon
        ' In the idle state the method ends here, so Smartie, keyboard, UDP and sound run only on
        ' activation.
        If dirty = False Then Exit Sub
        If CheckBox2.Checked Then SaveSetting("Activity Indicator", "Smartie", "Activity", 1)
        If InteractKeyboard Then KeyboardAction()
        ' For example, TargetOutput 3 sends "ON3" and 0 sends plain "ON".
        If CheckBox7.Checked Then UDPSend("ON" & IIf(TargetOutput > 0, TargetOutput, ""))
        If CheckBox8.Checked Then
            If RadioButton4.Checked Then Media.SystemSounds.Beep.Play()
            If RadioButton5.Checked Then Media.SystemSounds.Asterisk.Play()
            If RadioButton6.Checked Then Media.SystemSounds.Exclamation.Play()
        End If
        ' Disabling and re-enabling restarts the countdown with the current slider value. Timer1
        ' therefore ticks that many milliseconds after this activation and ends the blink.
        Timer1.Enabled = False
        Timer1.Interval = HScrollBar1.Value
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Forces the idle state even when dirty is already False, then sends the matching off message
    ''' with the same output suffix as the on message.
    ''' </summary>
    Public Sub IconInactive()
        dirty = False
        IconActive()
        If CheckBox7.Checked Then UDPSend("OFF" & IIf(TargetOutput > 0, TargetOutput, ""))
    End Sub

    ''' <summary>
    ''' Sends the text as one ASCII datagram to the WiFi HDD LED; a failure is ignored.
    ''' </summary>
    Public Sub UDPSend(ByVal txt As String)
        Try
            ' One UdpClient is created on first use and reused for every later message.
            If publisher Is Nothing Then publisher = New System.Net.Sockets.UdpClient
            Dim data As Byte() = System.Text.Encoding.ASCII.GetBytes(txt)
            publisher.Send(data, data.Length, TargetIP, TargetPort)
            ' The status label changes only after Send returns without an exception.
            STlblUDP.Text = "WiFi LED: " & txt
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One press and release toggles the chosen lock key. WhichKey values other than caps and num,
    ''' including empty, use Scroll Lock. Timer1_Tick toggles the key back when it reads as on.
    ''' </summary>
    Public Sub KeyboardAction()
        If WhichKey = "caps" Then
            keybd_event(VK_CAPS_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
            keybd_event(VK_CAPS_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        ElseIf WhichKey = "num" Then

            keybd_event(VK_NUM_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
            keybd_event(VK_NUM_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        Else
            keybd_event(VK_SCRL_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
            keybd_event(VK_SCRL_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
        End If
    End Sub

    ''' <summary>
    ''' Decides whether one event line is logged. Omit patterns are checked first, so an omitted
    ''' line is dropped even when it also matches an include pattern. A single pattern counts only
    ''' when found past index 0, so an empty omit text omits nothing. An empty include text gives
    ''' IndexOf 0, so every line is kept.
    ''' </summary>
    Public Sub ActWithLogEnabled(s As String)
        Dim tempOmit As Object = 0
        Dim tempInc As Object = -1
        ' The list form is used only when a semicolon appears after the first character; otherwise
        ' the whole text is one pattern.
        If LCase(TextOmit.Text).IndexOf(";") > 0 Then
            Dim tmp As Object
            tmp = Split(TextOmit.Text, ";")
            Dim i As Integer
            For i = 0 To UBound(tmp)
                ' Each pattern found adds its IndexOf and a missing one adds 0, so the sum is above
                ' 0 when any pattern is found. Example: patterns "tmp;log" on "Change: C:\tmp\x.log"
                ' give 11 + 17 = 28, so the line is omitted. An empty pattern, such as after a
                ' trailing semicolon, adds 0.
                tempOmit += Math.Max(0, LCase(s).IndexOf(LCase(tmp(i))))
            Next
        Else
            ' Example: omit text "tmp" on "Change: C:\tmp\x.log" gives 11, which is above 0, so
            ' the line is dropped when CheckOmit is on.
            tempOmit = (LCase(s).IndexOf(LCase(TextOmit.Text)))
        End If
        If LCase(TextInc.Text).IndexOf(";") > 0 Then
            Dim tmp As Object
            tmp = Split(TextInc.Text, ";")
            Dim i As Integer
            For i = 0 To UBound(tmp)
                ' From -1, a found pattern brings the sum to 0 or more.
                tempInc += Math.Max(0, LCase(s).IndexOf(LCase(tmp(i))))
            Next
        Else
            ' Example: include text "doc;txt" on a line with neither pattern sums to -1 + 0 + 0 =
            ' -1, so with CheckInc on the line is skipped.
            tempInc = (LCase(s).IndexOf(LCase(TextInc.Text)))
        End If

        If CheckOmit.Checked And tempOmit > 0 Then
            ' do nothing
        ElseIf CheckInc.Checked And tempInc < 0 Then
            ' do nothing
        Else
            ' When CheckRealEv is set, a line equal to the last accepted line is dropped, which
            ' removes repeated reports of the same path.
            If CheckRealEv And s = OldLine Then
            ElseIf CheckChanged.Checked And Microsoft.VisualBasic.Left(s, 6) = "Change" Then
            ElseIf CheckDeleted.Checked And Microsoft.VisualBasic.Left(s, 6) = "Delete" Then
            Else
                ' OldLine is updated only for lines that pass every filter.
                OldLine = s
                If CheckHold.Checked Then
                    ' Held lines go to the hold box on a pool thread and do not raise LinesLogged,
                    ' so they never reach the limit.
                    Task.Run(Sub() InsertInTimer(s))
                Else
                    InsertInLog(s)
                    LinesLogged += 1
                    Try
                        ' Scrolls the log view to its end.
                        SendMessage(logRTextBox.Handle, WM_VSCROLL, SB_BOTTOM, 0)
                    Catch ex As Exception
                    End Try
                End If
                ' The limit applies only while CheckLimitLog is checked. Auto-save writes the log,
                ' this line included, before Reset. Without auto-save, Reset discards it.
                If LinesLogged >= TransactionsLimit Then
                    ' Example: with the limit at 100 and CheckLimitLog on, the 100th logged line
                    ' triggers this. The counter then restarts from 0 through Reset.
                    If CheckAutoSave.Checked And CheckLimitLog.Checked Then
                        SaveLog("normal")
                        Reset()
                    ElseIf CheckAutoSave.Checked = False And CheckLimitLog.Checked = True Then
                        Reset()
                    End If
                End If
                ' The save and clear controls are enabled after any accepted line, held lines
                ' included.
                Button2.Enabled = True
                LogClearButton.Enabled = True
                SaveLogToolStripMenuItem1.Enabled = True
                ClearLogToolStripMenuItem1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears only the main log text; the counter and hold box are left as they are.
    ''' </summary>
    Public Sub LogClear()
        logRTextBox.Text = ""
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        MyExit()
    End Sub

    ''' <summary>
    ''' Re-runs the CheckOntop handler so the stay-on-top choice applies to the window being shown
    ''' again.
    ''' </summary>
    Private Sub PropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PropertiesToolStripMenuItem.Click
        Me.Visible = True
        WindowState = FormWindowState.Normal
        If HasTaskbar Then ShowInTaskbar = True
        CheckOntop_CheckedChanged(sender, e)
    End Sub

    Private Sub ResetToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Reset()
    End Sub

    ''' <summary>
    ''' Restores the window from the tray in the same way as the Properties menu item, and also
    ''' brings it to the front.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Visible = True
        WindowState = FormWindowState.Normal
        If HasTaskbar Then ShowInTaskbar = True
        Show()
        Activate()
        CheckOntop_CheckedChanged(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        MyExit()
    End Sub

    ''' <summary>
    ''' Ends one blink. It resets the Smartie values, refreshes the status labels and redraws the
    ''' idle icon. When the keyboard option is on, it switches the chosen lock key back off.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If CheckBox2.Checked Then
            SaveSetting("Activity Indicator", "Smartie", "Activity", 0)
            SaveSetting("Activity Indicator", "Smartie", "Detailed", " ")
        End If

        If CheckEnableLog.Checked Then  ' 01.06.2005
            NotifyIcon1.Text = "Indicating and logging drive: " & Seldrive
            StatLbl1.ForeColor = Color.ForestGreen
            StatLbl2.ForeColor = Color.ForestGreen
            StatLbl3.ForeColor = Color.Chocolate
            StatLbl1.Text = "Indicating and logging"
            StatLbl2.Text = "drive: " & Seldrive
            StatLbl3.Text = "   Activities: " & LinesLogged

        Else
            NotifyIcon1.Text = "Indicating drive: " & Seldrive
            StatLbl1.ForeColor = Color.OliveDrab
            StatLbl2.ForeColor = Color.OliveDrab
            StatLbl3.ForeColor = Color.Brown
            StatLbl1.Text = "Indicating"
            StatLbl2.Text = "drive: " & Seldrive
            StatLbl3.Text = ""
        End If
        IconInactive()  ' Change icon to stationary Activity for timer interval
        If InteractKeyboard Then

            If WhichKey = "caps" Then
                ' GetKeyState returns 1 when the key is toggled on and not held down. Only then
                ' does one press and release turn it back off, undoing KeyboardAction.
                If GetKeyState(VK_CAPS_LOCK) = 1 Then
                    keybd_event(VK_CAPS_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
                    keybd_event(VK_CAPS_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
                End If
            ElseIf WhichKey = "num" Then
                If GetKeyState(VK_NUM_LOCK) = 1 Then
                    keybd_event(VK_NUM_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
                    keybd_event(VK_NUM_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
                End If
            Else
                If GetKeyState(VK_SCRL_LOCK) = 1 Then

                    keybd_event(VK_SCRL_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYDOWN, 0)
                    keybd_event(VK_SCRL_LOCK, 20, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)
                End If
            End If
        Else

        End If
        ' Timer1 fires once per activation; IconActive enables it again on the next one.
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds the drive list. It keeps fixed drives and keeps removable drives only when
    ''' CheckRemovable is on; network, CD and RAM drives are left out. Timer2 calls it on each tick,
    ''' so drives that appear later show up. An exception leaves the list as filled so far.
    ''' </summary>
    Public Sub GetDrives()
        Try
            ComboBox1.Items.Clear()


            Dim dItem As String
            For Each dItem In ListAllDrives()
                Select Case GetDriveType(dItem)
                    Case DRIVE_REMOVABLE
                        If CheckRemovable.Checked Then ComboBox1.Items.Add(dItem)
                    Case DRIVE_FIXED
                        ComboBox1.Items.Add(dItem)
                    Case DRIVE_REMOTE
                    Case DRIVE_CDROM
                    Case DRIVE_RAMDISK

                End Select
            Next
        Catch ex As Exception
        End Try
    End Sub
    Public Function ListAllDrives() As String()
        Return Directory.GetLogicalDrives()
    End Function

    ''' <summary>
    ''' Integer division by 2^30 rounds down. For example, 500,107,862,016 bytes gives 465.
    ''' </summary>
    Public Function GetTotalSpace(ByVal Drive As String) As Integer
        Dim FreeToCaller, Total, Free As Long
        GetDiskFreeSpaceEx(Drive, FreeToCaller, Total, Free)
        Return Total \ 1073741824   ' GB
    End Function

    ''' <summary>
    ''' Uses the total free bytes on the volume, not the amount available to the caller, rounded
    ''' down the same way.
    ''' </summary>
    Public Function GetFreeSpace(ByVal Drive As String) As Integer
        Dim FreeToCaller, Total, Free As Long
        GetDiskFreeSpaceEx(Drive, FreeToCaller, Total, Free)
        Return Free \ 1073741824   ' GB
    End Function

    ''' <summary>
    ''' Setting the folder to watch sets the watch, so DriveError tells at once whether it took.
    ''' </summary>
    Public Property Path() As String
        Get
            Return MyPath
        End Get
        Set(ByVal value As String)
            ' Assigning Path re-runs FSInit at once, so DriveError is current as soon as the
            ' assignment returns.
            MyPath = value
            FSInit()
        End Set
    End Property

    ''' <summary>
    ''' Watches Path and its subfolders; an empty Path stops watching without an error.
    ''' </summary>
    Private Sub FSInit()
        Try
            ' Events stop before the path changes, so the old folder is not reported while the
            ' watcher is reconfigured.
            HotSpotFileSystemWatcher.EnableRaisingEvents = False
            ' DriveError is cleared first and set again only if a step below throws, for example
            ' when the path is not an existing folder.
            DriveError = False
            If MyPath = "" Then Exit Sub
            HotSpotFileSystemWatcher.Path = MyPath
            HotSpotFileSystemWatcher.IncludeSubdirectories = True
            ' Creates, deletes, renames and writes are reported. Changes only to attributes, size
            ' or security are not watched.
            HotSpotFileSystemWatcher.NotifyFilter = NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.LastWrite
            HotSpotFileSystemWatcher.EnableRaisingEvents = True
            CalcSpace()
        Catch ex As Exception
            DriveError = True
        End Try
    End Sub

    ''' <summary>
    ''' Clears the save message each tick unless lines are being held, and refreshes the drive list.
    ''' It then samples the state of the lock keys not used as the indicator.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' keeps saveTextToFile working!
        If CheckHold.Checked Then

        Else
            StatLblSave.Text = ""
        End If
        Call GetDrives()

        ' Only the two locks not used as the indicator are sampled.
        If WhichKey = "caps" Then
            NumLockI = GetKeyState(VK_NUM_LOCK)
            ScrollI = GetKeyState(VK_SCRL_LOCK)
        ElseIf WhichKey = "scroll" Then
            CapsLockI = GetKeyState(VK_CAPS_LOCK)
            NumLockI = GetKeyState(VK_NUM_LOCK)
        ElseIf WhichKey = "num" Then
            CapsLockI = GetKeyState(VK_CAPS_LOCK)
            ScrollI = GetKeyState(VK_SCRL_LOCK)
        Else
            Call JustGetKeys()
        End If
    End Sub

    ''' <summary>
    ''' Close goes through FormClosing with inExit False, so the window only hides and the program
    ''' keeps watching from the tray.
    ''' </summary>
    Private Sub MyCancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyCancelButton.Click
        Me.Close()
        NotifyIcon1.Visible = True
    End Sub

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ComboBox1.Focus()

    End Sub

    ''' <summary>
    ''' TopMost is cleared before the modal About box is shown, and it is not set back here.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TopMost = False
        FrmAbout.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        On Error Resume Next
        FrmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only after the StreamWriter has written and closed the file. StreamWriter
    ''' replaces an existing file at that path.
    ''' </summary>
    Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Try
            Using objReader As New StreamWriter(FullPath)
                objReader.Write(strData)
            End Using
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Copying the choice into TextBox1 runs TextBox1_TextChanged, which moves the watch to the
        ' new drive. Clearing the log then leaves only the new drive's entries.
        TextBox1.Text = ComboBox1.Text
        LogClear()
    End Sub


    ''' <summary>
    ''' Focus is passed to ComboBox1, so the drive is picked from the list rather than typed.
    ''' </summary>
    Private Sub TextBox1_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        ComboBox1.Focus()
    End Sub

    ''' <summary>
    ''' Stops any pending blink, then points Path at the new drive. If the watcher cannot take it,
    ''' TextBox1 and Seldrive return to the previous drive and the steps from Start run again for
    ''' it. Setting TextBox1.Text there also raises this handler again.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Dim OldSelDrive As String
        OldSelDrive = Seldrive

        Timer1.Enabled = False  ' prevents monitor of a previously selected drive
        Seldrive = TextBox1.Text
Start:
        Path = Seldrive
        If CheckEnableLog.Checked Then  ' 01.06.2005
            NotifyIcon1.Text = "Indicating and logging drive: " & Seldrive
            StatLbl1.ForeColor = Color.ForestGreen
            StatLbl2.ForeColor = Color.ForestGreen
            StatLbl3.ForeColor = Color.Chocolate
            StatLbl1.Text = "Indicating and logging"
            StatLbl2.Text = "drive: " & Seldrive
            StatLbl3.Text = "   Activities: " & LinesLogged

        Else    ' ir only
            NotifyIcon1.Text = "Indicating drive: " & Seldrive
            StatLbl1.ForeColor = Color.OliveDrab
            StatLbl2.ForeColor = Color.OliveDrab
            StatLbl3.ForeColor = Color.Brown
            StatLbl1.Text = "Indicating"
            StatLbl2.Text = "drive: " & Seldrive
            StatLbl3.Text = ""
        End If
        ' Dir with the volume attribute returns the drive's volume label, shown beside the drive.
        Label12.Text = Seldrive & "   " & Dir(Seldrive, FileAttribute.Volume)
        If DriveError = False Then
            ' FSInit runs a second time on the same path, which also re-runs CalcSpace.
            FSInit() ' get a value
            Timer1.Enabled = True  ' resume
        Else
            If DriveError Then
                Timer1.Enabled = False
                Seldrive = OldSelDrive
                TextBox1.Text = OldSelDrive
                GoTo Start
            End If
        End If

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        GetDrives()
    End Sub
    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        ' Takes effect at once; IconActive also reapplies the slider value at each activation.
        Timer1.Interval = HScrollBar1.Value
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        FrmIcons.Show()
    End Sub

    Private Sub CheckEnableLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEnableLog.CheckedChanged
        EnableDisableLogComponents()
    End Sub
    ''' <summary>
    ''' Shows or hides the log pane and enables or disables every log option. Turning logging off
    ''' also unchecks CheckHold, so no later line is sent to the hold box.
    ''' </summary>
    Sub EnableDisableLogComponents()
        If CheckEnableLog.Checked Then  ' 01.06.2005 Activate if checked
            LblNoLog.Visible = False
            LblEnableLog.Visible = False
            logRTextBox.Visible = True
            NotifyIcon1.Text = "Indicating and logging drive: " & Seldrive
            StatLbl1.ForeColor = Color.ForestGreen
            StatLbl2.ForeColor = Color.ForestGreen
            StatLbl3.ForeColor = Color.Chocolate
            StatLbl1.Text = "Indicating and logging"
            StatLbl2.Text = "drive: " & Seldrive
            StatLbl3.Text = "   Activities: " & LinesLogged
            CheckHold.Visible = True
            ChkShowActivity.Enabled = True
            CheckLimitLog.Enabled = True
            CheckAutoSave.Enabled = True
            UpDn1.Enabled = True
            ' Re-runs the CheckLimitLog handler so the controls that depend on it follow its
            ' current state.
            CheckLimitLog_CheckedChanged(Nothing, Nothing)
            CheckSaveOnExit.Enabled = True

        Else
            LblNoLog.Visible = True
            LblEnableLog.Visible = True
            logRTextBox.Visible = False
            NotifyIcon1.Text = "Indicating drive: " & Seldrive
            StatLbl1.ForeColor = Color.OliveDrab
            StatLbl2.ForeColor = Color.OliveDrab
            StatLbl3.ForeColor = Color.Brown
            StatLbl1.Text = "Indicating"
            StatLbl2.Text = "drive: " & Seldrive
            CheckHold.Checked = False
            CheckHold.Visible = False
            ChkShowActivity.Enabled = False
            CheckLimitLog.Enabled = False
            CheckAutoSave.Enabled = False
            UpDn1.Enabled = False
            CheckSaveOnExit.Enabled = False
        End If
    End Sub
    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' save 
        On Error GoTo err
        ' Restarting Timer2 resets its countdown, so the "log saved" message stays for a full
        ' interval before Timer2_Tick clears it.
        Timer2.Enabled = False : Timer2.Enabled = True
        ' With nothing logged since the last reset, no file is written and the buttons stay as
        ' they are.
        If LinesLogged < 1 Then Exit Sub
        SaveLog("normal")
        Button2.Enabled = False
        SaveLogToolStripMenuItem1.Enabled = Button2.Enabled
        Exit Sub
' Reached only by errors outside SaveTextToFile, which handles write failures itself and reports
' them in the status bar.
err:    MsgBox("Error saving log file - " & Err.Description & " . Error code: " & Err.Number, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Clears the log and counter through Reset, then disables the save and clear controls until
    ''' ActWithLogEnabled accepts the next line.
    ''' </summary>
    Private Sub LogClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogClearButton.Click
        Reset()
        StatLblSave.Text = "log cleared"
        Button2.Enabled = False
        LogClearButton.Enabled = False
        SaveLogToolStripMenuItem1.Enabled = Button2.Enabled
        ClearLogToolStripMenuItem1.Enabled = LogClearButton.Enabled
    End Sub

End Class
