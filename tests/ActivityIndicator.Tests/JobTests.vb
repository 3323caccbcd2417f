Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports AppMy = ActivityIndicator.My
Imports Res = ActivityIndicator.My.Resources.Resources

''' <summary>One test for each job of the program, through its own forms, handlers and timers.</summary>
Public Class JobTests
    ''' <summary>
    ''' Shorthand for the change type that most of the tests below pass to Ev together with a file
    ''' name.
    ''' </summary>
    Const Created = WatcherChangeTypes.Created

    <Fact>
    Sub Start_TheArgumentNamesTheSettingsSetAndTheFirstRunShowsTheWelcome()
        ' The application framework's own start (Startup event, main form, message loop) runs
        ' once, nested in the UI thread's loop; its argument is this process's command line.
        Dim args = Trim(Interaction.Command())
        ' Both values are written inside the shown-form callback and checked only after the
        ' application run returns, once the main form has exited.
        Dim response = 0, welcome = False
        Ui.On(Sub()
                  Quit()
                  ' 321 is stored under the section named by the command-line argument. The main
                  ' form's scroll bar later reads 321, which shows it loaded that set and not
                  ' another.
                  SaveSetting("Activity Indicator", args, "Response", "321")
                  ' With FirstRun set, the welcome form is expected. After the run, Reload rereads
                  ' the stored settings, so the False assertion checks the saved flag rather than
                  ' the copy in memory.
                  AppMy.Settings.FirstRun = True
                  ' The callback reads the state while the welcome form is up, then closes it and
                  ' exits the main form so that Application.Run can return.
                  WhenShown(Function() F.NewInstallation, Sub(w)
                                                              welcome = w.Visible
                                                              response = F.FrmMain.HScrollBar1.Value
                                                              w.Close()
                                                              F.FrmMain.MyExit()
                                                          End Sub)
                  AppMy.MyProject.Application.Run({})
              End Sub)
        Assert.True(welcome)
        ' An empty argument would make the SettingsSet comparison below match trivially, so it is
        ' ruled out first.
        Assert.NotEqual("", args)
        Assert.Equal(args, SettingsSet)
        Assert.Equal(321, response)
        AppMy.Settings.Reload()
        Assert.False(AppMy.Settings.FirstRun)
    End Sub

    <Fact>
    Sub DriveList_ListsTheFixedDrivesAndTheSelectedOneIsWatched()
        Ui.On(Sub()
                  ' The folder returned here is the one watched before the selection changes. A
                  ' file written into it later must not reach the log.
                  Dim first = Start("drives", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' "/" is the root drive on Unix. The list must contain it, and every entry must
                  ' be one of the logical drives.
                  Assert.Contains("/", m.ComboBox1.Items.Cast(Of String))
                  Assert.All(m.ComboBox1.Items.Cast(Of String), Sub(d) Assert.Contains(d, Directory.GetLogicalDrives()))
                  ' A folder stands for a drive of the list and is chosen as the user does.
                  Dim second = NewFolder()
                  m.ComboBox1.Items.Add(second)
                  ' Selecting an item updates TextBox1, Seldrive, Label12 and the status label
                  ' together, as the four assertions check.
                  m.ComboBox1.SelectedItem = second
                  Assert.Equal(second, m.TextBox1.Text)
                  Assert.Equal(second, m.Seldrive)
                  Assert.StartsWith(second, m.Label12.Text)
                  Assert.Equal("drive: " & second, m.StatLbl2.Text)
                  ' A file is written into each folder. The new folder's file must be logged, and
                  ' after a 200 ms wait the old folder's file must not be, so the earlier watch
                  ' was dropped.
                  File.WriteAllText(Path.Combine(first, "old.txt"), "x")
                  File.WriteAllText(Path.Combine(second, "new.txt"), "x")
                  Assert.True(Pump(Function() m.logRTextBox.Text.Contains("new.txt")))
                  Wait(200)
                  Assert.DoesNotContain("old.txt", m.logRTextBox.Text)
                  ' LinkLabel2 removes the entry from the drop-down list, yet Seldrive still names
                  ' it, so the watch keeps that path.
                  Hit(m, "LinkLabel2_LinkClicked")
                  Assert.DoesNotContain(second, m.ComboBox1.Items.Cast(Of String))
                  Assert.Equal(second, m.Seldrive)
              End Sub)
    End Sub

    <Fact>
    Sub Activity_BlinksTheIconUntilTheTimerTicks()
        Ui.On(Sub()
                  Dim d = Start("blink", "Response", "501")
                  Dim m = F.FrmMain
                  ' Before any activity, the preview shows the idle picture.
                  Assert.Same(m.PicInactive.Image, m.PicPreviewIcon.Image)
                  Directory.CreateDirectory(Path.Combine(d, "sub")) ' a folder's own event is no activity
                  Wait(300)
                  Assert.Same(m.PicInactive.Image, m.PicPreviewIcon.Image)
                  ' The idle tray icon is kept so the assertion below can check that activity
                  ' swaps it for another object.
                  Dim idle = m.NotifyIcon1.Icon
                  File.WriteAllText(Path.Combine(d, "sub", "a.txt"), "x")
                  ' The file lies one folder down, so a successful wait shows that subfolders are
                  ' watched too.
                  Assert.True(Pump(Function() m.PicPreviewIcon.Image Is m.PicActive.Image))
                  Assert.NotSame(idle, m.NotifyIcon1.Icon)
                  Assert.True(m.Timer1.Enabled)
                  ' The 501 stored as Response becomes the blink timer's interval in milliseconds.
                  Assert.Equal(501, m.Timer1.Interval)
                  ' One tick ends the blink: the preview returns to idle and the timer stops until
                  ' the next activity.
                  Hit(m, "Timer1_Tick")
                  Assert.Same(m.PicInactive.Image, m.PicPreviewIcon.Image)
                  Assert.False(m.Timer1.Enabled)
                  Assert.Equal("Indicating drive: " & d, m.NotifyIcon1.Text)
                  ' A second file after the tick shows that the indicator starts blinking again.
                  File.WriteAllText(Path.Combine(d, "b.txt"), "x")
                  Assert.True(Pump(Function() m.PicPreviewIcon.Image Is m.PicActive.Image))
              End Sub)
    End Sub

    <Fact>
    Sub IconSet_TheChosenSetShowsIdleAndActivity()
        Ui.On(Sub()
                  Start("icons", "Response", "501")
                  Dim m = F.FrmMain
                  ' LinkLabel1 opens the icon chooser. Clicking a set closes it again.
                  Hit(m, "LinkLabel1_LinkClicked_1")
                  Dim chooser = F.FrmIcons
                  Assert.True(IsOpen(chooser))
                  ' PicSet1 gives IconIndex 1, and the preview then uses the IconSet2 images, so
                  ' the index counts from zero against the resource numbering.
                  Hit(chooser, "PicSet1_Click")
                  Assert.False(IsOpen(chooser))
                  Assert.Equal(1, IconIndex)
                  Assert.True(SameImage(Res.IconSet2Inactive, m.PicPreviewIcon.Image))
                  Ev(Created, "a.txt")
                  Assert.True(SameImage(Res.IconSet2Active, m.PicPreviewIcon.Image))
              End Sub)
    End Sub

    <Fact>
    Sub ActivityLog_LogsCreateChangeRenameAndDeleteAndIsCleared()
        Ui.On(Sub()
                  Dim d = Start("log", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' The delete waits until the change has been logged, so the log holds Create,
                  ' Change and Delete lines for the same path.
                  Dim a = Path.Combine(d, "a.txt")
                  File.WriteAllText(a, "x")
                  Pump(Function() m.logRTextBox.Text.Contains("Change: " & a))
                  File.Delete(a)
                  ' Mono's watcher gives a move as Delete and Create, so the rename comes through
                  ' the watcher's handler.
                  Ev(WatcherChangeTypes.Renamed, "b.txt")
                  ' The rename line carries /d/b.txt, the path given to Ev, and not a path inside
                  ' the watched folder.
                  Dim want = {"Create: " & a, "Change: " & a, "Delete: " & a, "Rename: /d/b.txt"}
                  Assert.True(Pump(Function() want.All(Function(w) Lines(m.logRTextBox.Text).Contains(w))), m.logRTextBox.Text)
                  ' LinesLogged must equal the number of lines in the log box once every line has
                  ' arrived.
                  Assert.True(Pump(Function() Lines(m.logRTextBox.Text).Length = LinesLogged))
                  ' A timer tick copies the count into the status bar, after three leading spaces.
                  Hit(m, "Timer1_Tick")
                  Assert.Equal("   Activities: " & LinesLogged, m.StatLbl3.Text)
                  ' The save button is enabled while the log has lines and disabled after a clear.
                  ' The counter is a Decimal, hence 0D.
                  Assert.True(m.Button2.Enabled)
                  Hit(m, "LogClearButton_Click")
                  Assert.Equal("", m.logRTextBox.Text)
                  Assert.Equal(0D, LinesLogged)
                  Assert.Equal("log cleared", m.StatLblSave.Text)
                  Assert.False(m.Button2.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub HoldLog_KeepsTheLinesAsideUntilReleased()
        Ui.On(Sub()
                  Start("hold", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' Checking the hold box shows a 60-second countdown message straight away.
                  m.CheckHold.Checked = True
                  Assert.Equal("unholding log in 60 secs", m.StatLblSave.Text)
                  Ev(Created, "a.txt")
                  Ev(Created, "b.txt")
                  ' A Timer2 tick leaves that message unchanged. Meanwhile both lines wait in
                  ' HoldRTextBox, and the log and its counter stay empty.
                  Hit(m, "Timer2_Tick")
                  Assert.Equal("unholding log in 60 secs", m.StatLblSave.Text)
                  Assert.True(Pump(Function() Lines(m.HoldRTextBox.Text).Length = 2))
                  Assert.Equal("", m.logRTextBox.Text)
                  Assert.Equal(0D, LinesLogged)
                  ' Unchecking releases the held lines into the log, empties the hold box and
                  ' stops Timer3.
                  m.CheckHold.Checked = False
                  ' The released lines are sorted before comparing, so only which lines arrived is
                  ' checked, not their order.
                  Assert.Equal({"Create: /d/a.txt", "Create: /d/b.txt"}, LogLines(2).OrderBy(Function(l) l))
                  Assert.Equal("", m.HoldRTextBox.Text)
                  Assert.False(m.Timer3.Enabled)
              End Sub)
    End Sub

    <Fact>
    Sub SaveLog_WritesTheLogUnderTheChosenNameAndOnExit()
        Ui.On(Sub()
                  Dim d = Start("save", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' Saving with nothing logged writes no file, and LastSavedLOG stays Nothing.
                  m.Button2_Click(Nothing, Nothing)
                  Assert.Null(LastSavedLOG)
                  Ev(Created, "a.txt")
                  LogLines()
                  ' Each pair gives a save name and the pattern the file name must match: "time"
                  ' gives three two-digit groups joined by dashes; "datetime" gives a four-digit
                  ' year, month and day, an underscore, then the time; "drive" gives the watched
                  ' path with slashes as underscores, so /tmp/x becomes _tmp_x; " Mine " is
                  ' trimmed to Mine.
                  For Each c In {("default", "default"), ("time", "\d\d-\d\d-\d\d"), ("datetime", "\d{4}-\d\d-\d\d_\d\d-\d\d-\d\d"),
                                 ("drive", Regex.Escape(d.Replace("/", "_"))), (" Mine ", "Mine")}
                      m.TextSave.Text = c.Item1
                      m.Button2_Click(Nothing, Nothing)
                      ' The saved path uses backslashes. They are turned into slashes first,
                      ' because GetFileNameWithoutExtension on Unix would not split at a
                      ' backslash.
                      Dim name = Path.GetFileNameWithoutExtension(LastSavedLOG.Replace("\", "/"))
                      Assert.Matches("^" & c.Item2 & "$", name)
                      ' The stored path has the form StartupPath\logs\name.log, while the read
                      ' below uses Path.Combine to reach the same file on this platform.
                      Assert.Equal(Application.StartupPath & "\logs\" & name & ".log", LastSavedLOG)
                      Assert.Equal("log saved as " & name & ".log", m.StatLblSave.Text)
                      Assert.Equal(m.logRTextBox.Text, File.ReadAllText(Path.Combine(Application.StartupPath, "logs", name & ".log")))
                      Assert.False(m.Button2.Enabled)
                  Next
                  ' With save-on-exit checked, MyExit writes the log under the name in TextSave,
                  ' here onexit.log.
                  m.CheckSaveOnExit.Checked = True
                  m.TextSave.Text = "onexit"
                  m.MyExit()
                  Assert.Equal({"Create: /d/a.txt"}, Lines(File.ReadAllText(Path.Combine(Application.StartupPath, "logs", "onexit.log"))))
              End Sub)
    End Sub

    <Fact>
    Sub Logs_OpenTheLastSavedBrowseTheFolderAndDeleteAll()
        ' An Explorer.exe that writes down what it is asked to open comes first on the PATH.
        ' (Opening the last saved log reaches no opener under Mono: Process.Start of a .log
        ' file fails there, and the program ignores the failure.)
        Dim rec = NewFolder(), path0 = Environment.GetEnvironmentVariable("PATH")
        ' The script writes the arguments it was called with into the file "opened" in the same
        ' folder.
        File.WriteAllText(rec & "/Explorer.exe", "#!/bin/sh" & vbLf & "echo ""$*"" > " & rec & "/opened" & vbLf)
        ' The script must be executable to be started from the PATH. UseShellExecute False runs
        ' chmod directly.
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("chmod", "+x " & rec & "/Explorer.exe") With {.UseShellExecute = False}).WaitForExit()
        ' Putting the folder first makes this Explorer.exe win over any other one on the PATH.
        Environment.SetEnvironmentVariable("PATH", rec & ":" & path0)
        Try
            Ui.On(Sub()
                      ' The stored save name "openme" gives the log file that is written by the
                      ' save click below.
                      Start("logs", "CheckEnableLog", "True", "Textsave", "openme")
                      Dim m = F.FrmMain
                      Ev(Created, "a.txt")
                      LogLines()
                      m.Button2_Click(Nothing, Nothing)
                      Hit(m, "mnuLink2_LinkClicked")
                      ' After a log has been saved, a browse tick shows the links for opening the
                      ' last log and for deleting the logs.
                      Hit(m, "TmrBrowse_Tick")
                      Assert.True(m.LinkLabel3.Visible)
                      Assert.True(m.LinkLabel5.Visible)
                      Hit(m, "LinkLabel3_LinkClicked")
                      Hit(m, "LinkLabel4_LinkClicked")
                      Assert.True(Pump(Function() File.Exists(rec & "/opened")))
                      ' The folder opener receives StartupPath\logs\ with its trailing backslash.
                      Assert.Equal(Application.StartupPath & "\logs\", File.ReadAllText(rec & "/opened").Trim())
                      ' LinkLabel5 deletes every .log file, and the next browse tick hides it
                      ' because no log is left.
                      Hit(m, "LinkLabel5_LinkClicked")
                      Assert.Empty(Directory.GetFiles(Path.Combine(Application.StartupPath, "logs"), "*.log"))
                      Hit(m, "TmrBrowse_Tick")
                      Assert.False(m.LinkLabel5.Visible)
                  End Sub)
        Finally
            ' PATH is restored in Finally, so the recorder stays off the PATH even when an
            ' assertion above fails.
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
    End Sub

    <Fact>
    Sub ExtraIndicator_ShowsActivityTakesASizeAndKeepsItsThemeLabelsOnTopAndTip()
        Ui.On(Sub()
                  Dim d = Start("extra", "Response", "501")
                  Dim m = F.FrmMain
                  ' Checking CheckBox4 opens the extra indicator, kept on top, together with its
                  ' info tip.
                  m.CheckBox4.Checked = True
                  Dim ind = F.FrmInd
                  Assert.True(IsOpen(ind))
                  Assert.True(IsOpen(F.FrmInfoTip))
                  Assert.True(ind.TopMost)
                  Ev(Created, "a.txt")
                  Assert.Same(m.PicActive.Image, ind.PictureBox1.Image)
                  ' The indicator's own tick writes the watched drive into Label2.
                  Hit(ind, "Timer1_Tick")
                  Assert.Equal(d, ind.Label2.Text)
                  ' The 24×24 choice resizes the picture, moves Label1 to sit right under it and
                  ' checks that menu item.
                  Hit(ind, "X24ToolStripMenuItem_Click")
                  Assert.Equal(New Size(24, 24), ind.PictureBox1.Size)
                  Assert.Equal(ind.PictureBox1.Bottom, ind.Label1.Top)
                  Assert.True(ind.X24ToolStripMenuItem.Checked)
                  ' The yellow theme is chosen, the drive letter is switched off and on-top is
                  ' turned off. The tip checkbox then keeps the tip from showing again.
                  Hit(ind, "YellowToolStripMenuItem_Click")
                  Hit(ind, "ShowDriveLetterToolStripMenuItem_Click")
                  Hit(ind, "OnTopToolStripMenuItem_Click")
                  F.FrmInfoTip.CheckBox1.Checked = True
                  m.CheckBox4.Checked = False
                  Assert.False(IsOpen(ind))
                  Assert.False(IsOpen(F.FrmInfoTip))
                  ' Reopening gives a new indicator form, so every assertion below checks choices
                  ' restored from the earlier one: yellow back, blue label text, 24×24, no drive
                  ' letter, not on top.
                  m.CheckBox4.Checked = True
                  ind = F.FrmInd
                  Assert.True(IsOpen(ind))
                  Assert.False(IsOpen(F.FrmInfoTip))
                  Assert.Equal(Color.Yellow, ind.PictureBox1.BackColor)
                  Assert.Equal(Color.Blue, ind.Label1.ForeColor)
                  Assert.True(ind.YellowToolStripMenuItem.Checked)
                  Assert.Equal(New Size(24, 24), ind.PictureBox1.Size)
                  Assert.False(ind.BlueToolStripMenuItem.Checked)
                  Assert.False(ind.Label2.Visible)
                  Assert.True(ind.Label1.Visible)
                  Assert.False(ind.ShowDriveLetterToolStripMenuItem.Checked)
                  Assert.False(ind.TopMost)
                  Assert.False(ind.OnTopToolStripMenuItem.Checked)
              End Sub)
    End Sub

    <Fact>
    Sub ActivityPanel_ShowsTheLoggedLinesUntilClosed()
        Ui.On(Sub()
                  Start("panel", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' Checking the box opens the latest-lines panel and stores "True" under
                  ' ShowActityWindow in this set.
                  m.ChkShowActivity.Checked = True
                  Dim p = F.FrmLatestLines
                  Assert.True(IsOpen(p))
                  Assert.Equal("True", GetSetting("Activity Indicator", "panel", "ShowActityWindow"))
                  Ev(Created, "a.txt")
                  Assert.True(Pump(Function() p.RichTextBox1.Text.Contains("Create: /d/a.txt")))
                  ' The panel's own close button also unchecks the main form's box and stores
                  ' "False".
                  Hit(p, "Button1_Click")
                  Assert.False(IsOpen(p))
                  Assert.False(m.ChkShowActivity.Checked)
                  Assert.Equal("False", GetSetting("Activity Indicator", "panel", "ShowActityWindow"))
              End Sub)
    End Sub

    <Fact>
    Sub Smartie_ValuesFollowTheActivity()
        Ui.On(Sub()
                  Start("smartie", "InteractWithSmartie", "True", "Response", "501")
                  Dim m = F.FrmMain
                  ' These values are read from the fixed "Smartie" section, not from the test's
                  ' own set.
                  Dim value = Function(k As String) GetSetting("Activity Indicator", "Smartie", k)
                  Assert.True(m.CheckBox3.Enabled)
                  m.CheckBox3.Checked = True
                  Ev(Created, "a.txt")
                  ' During activity, Activity is "1" and Detailed holds the logged line. After the
                  ' tick, Activity is "0" and Detailed is blank.
                  Assert.Equal("1", value("Activity"))
                  Assert.Equal("Create: /d/a.txt", value("Detailed"))
                  Hit(m, "Timer1_Tick")
                  Assert.Equal("0", value("Activity"))
                  Assert.Equal("", value("Detailed").Trim()) ' (Mono's registry keeps " " as "")
                  ' Unchecking CheckBox2 disables and unchecks CheckBox3, and activity then leaves
                  ' the values as they were. Checking CheckBox2 again brings CheckBox3 back
                  ' checked.
                  m.CheckBox2.Checked = False
                  Assert.False(m.CheckBox3.Enabled)
                  Assert.False(m.CheckBox3.Checked)
                  Ev(Created, "b.txt")
                  Assert.Equal("0", value("Activity"))
                  Assert.Equal("", value("Detailed").Trim())
                  m.CheckBox2.Checked = True
                  Assert.True(m.CheckBox3.Checked)
              End Sub)
    End Sub

    <Fact>
    Sub KeyboardLights_TheChosenLockBlinksAndIsGivenBack()
        Ui.On(Sub()
                  Start("keys", "Response", "501")
                  Dim m = F.FrmMain
                  ' These are the virtual-key codes for Caps Lock, Num Lock and Scroll Lock. Each
                  ' entry reads 1 while that lock is on.
                  Dim locks = Function() {FrmMain.GetKeyState(&H14), FrmMain.GetKeyState(&H90), FrmMain.GetKeyState(&H91)}
                  Assert.Equal({0, 0, 0}, locks())
                  m.CheckKeyboard.Checked = True
                  ' RadioButton2 picks Num Lock, so only the middle entry turns to 1 during
                  ' activity.
                  m.RadioButton2.Checked = True
                  Ev(Created, "a.txt")
                  Assert.Equal({0, 1, 0}, locks())
                  Hit(m, "Timer1_Tick")
                  Assert.Equal({0, 0, 0}, locks())
                  Ev(Created, "b.txt")
                  Assert.Equal({0, 1, 0}, locks())
                  ' Switching the option off returns the lock to its earlier state, even in the
                  ' middle of a blink.
                  m.CheckKeyboard.Checked = False
                  Assert.Equal({0, 0, 0}, locks())
              End Sub)
    End Sub

    <Fact>
    Sub Led_TheAddressIsSetInItsFormAndGetsOnAndOff()
        ' Binding to port 0 lets the system pick a free port, which is then read back from the
        ' local endpoint.
        Using led As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            ' A datagram that never arrives ends the receive with an error after three seconds,
            ' instead of blocking the run.
            led.Client.ReceiveTimeout = 3000
            Dim port = CType(led.Client.LocalEndPoint, IPEndPoint).Port
            Ui.On(Sub()
                      Start("led", "Response", "501")
                      Dim m = F.FrmMain
                      ' The LED option appears once CheckBox7 is checked, and so does its address
                      ' link.
                      Hit(m, "mnuLink2_LinkClicked")
                      m.CheckBox7.Checked = True
                      Assert.True(m.LinkLabel6.Visible)
                      ' When the address form shows, its fields are filled with the loopback
                      ' address, the receiver's port and output 0, and OK saves them.
                      WhenShown(Function() F.FrmUDP, Sub(w)
                                                         Dim u = CType(w, FrmUDP)
                                                         u.TxtIP.Text = "127.0.0.1"
                                                         u.TxtPort.Text = port.ToString()
                                                         u.TxtOutput.Text = "0"
                                                         Hit(u, "BtnOK_Click")
                                                     End Sub)
                      Hit(m, "LinkLabel6_LinkClicked")
                      ' The port is saved in the test's own settings set.
                      Assert.Equal(port.ToString(), GetSetting("Activity Indicator", "led", "TargetPort"))
                      Ev(Created, "a.txt")
                      ' Activity sends "ON" and shows it in the status bar. The timer tick sends
                      ' "OFF".
                      Assert.Equal("ON", Recv(led))
                      Assert.Equal("WiFi LED: ON", m.STlblUDP.Text)
                      Hit(m, "Timer1_Tick")
                      Assert.Equal("OFF", Recv(led))
                  End Sub)
        End Using
    End Sub

    <Fact>
    Sub Sound_TheChosenSoundIsKeptAndActivityStillBlinks()
        Ui.On(Sub()
                  Start("sound", "Response", "501")
                  Dim m = F.FrmMain
                  ' A sound is chosen, and activity must still swap the picture and start the
                  ' blink timer.
                  m.CheckBox8.Checked = True
                  m.RadioButton5.Checked = True
                  Ev(Created, "a.txt")
                  Assert.Same(m.PicActive.Image, m.PicPreviewIcon.Image)
                  Assert.True(m.Timer1.Enabled)
                  m.MyExit()
                  ' RadioButton5 is stored as SoundType "2" on exit, and both choices come back
                  ' after the restart.
                  Assert.Equal("2", GetSetting("Activity Indicator", "sound", "SoundType"))
                  Restart("sound")
                  Assert.True(F.FrmMain.CheckBox8.Checked)
                  Assert.True(F.FrmMain.RadioButton5.Checked)
              End Sub)
    End Sub

    <Fact>
    Sub BlinkProgramIcon_TheWindowIconFollowsTheTrayIconWhenChosen()
        Ui.On(Sub()
                  Start("progicon", "Response", "501")
                  Dim m = F.FrmMain
                  ' With CheckBox5 on, the window icon is the very same object as the tray icon,
                  ' before and during activity.
                  m.CheckBox5.Checked = True
                  Assert.Same(m.NotifyIcon1.Icon, m.Icon)
                  Dim idle = m.Icon
                  Ev(Created, "a.txt")
                  Assert.Same(m.NotifyIcon1.Icon, m.Icon)
                  Assert.NotSame(idle, m.Icon)
                  ' After unchecking, a tick still changes the tray icon but the window icon no
                  ' longer follows it.
                  m.CheckBox5.Checked = False
                  Hit(m, "Timer1_Tick")
                  Assert.NotSame(m.NotifyIcon1.Icon, m.Icon)
              End Sub)
    End Sub

    <Fact>
    Sub StayOnTop_CheckBoxAndMenuAgreeAndWaitForTheWindowWhenStartedInTray()
        Ui.On(Sub()
                  Start("ontop")
                  Dim m = F.FrmMain
                  ' The checkbox and the menu item stay in step whichever of the two is used.
                  m.CheckOntop.Checked = True
                  Assert.True(m.TopMost)
                  Assert.True(m.StayOnTopToolStripMenuItem.Checked)
                  Hit(m, "StayOnTopToolStripMenuItem_Click")
                  Assert.False(m.TopMost)
                  Assert.False(m.CheckOntop.Checked)
                  ' A start in the tray with StayOnTop stored does not make the form topmost until
                  ' Properties shows the window.
                  Start("ontop", "Intray", "True", "StayOnTop", "True")
                  m = F.FrmMain
                  Assert.False(m.TopMost)
                  Hit(m, "PropertiesToolStripMenuItem_Click")
                  Assert.True(m.TopMost)
              End Sub)
    End Sub

    <Fact>
    Sub StartWithWindows_WritesAndRemovesTheRunValue()
        ' The null-conditional gives Nothing when the Run key is missing, so the Null check also
        ' holds then.
        Dim value = Function() Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")?.GetValue(Application.ProductName)
        Ui.On(Sub()
                  Start("startwin")
                  ' Checking stores the executable path under the product name, and unchecking
                  ' removes that value.
                  F.FrmMain.CheckBox6.Checked = True
                  Assert.Equal(Application.ExecutablePath, value())
                  F.FrmMain.CheckBox6.Checked = False
                  Assert.Null(value())
              End Sub)
    End Sub

    <Fact>
    Sub DesktopShortcut_StartsSettings1()
        ' Any earlier shortcut is deleted, so the lines read at the end come from this run.
        Dim lnk = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Activity Indicator (Settings1).lnk")
        If File.Exists(lnk) Then File.Delete(lnk)
        Ui.On(Sub()
                  Start("shortcut")
                  Dim m = F.FrmMain
                  ' The delay timer's tick makes the shortcut menu item available.
                  Hit(m, "TmrDelay_Tick")
                  Assert.True(m.CreateShortcutToDesktopToolStripMenuItem.Available)
                  Hit(m, "CreateShortcutToDesktopToolStripMenuItem_Click")
              End Sub)
        ' The shortcut starts the executable with the argument settings1 from its own folder, with
        ' window style 1 and the first icon of the executable as its icon.
        Assert.Equal({"TargetPath=" & Application.ExecutablePath, "Arguments=settings1", "WorkingDirectory=" & Application.StartupPath,
                      "WindowStyle=1", "IconLocation=" & Application.ExecutablePath & ",0"}, File.ReadAllLines(lnk))
    End Sub

    <Fact>
    Sub Settings_AreKeptAcrossExitAndStart()
        Ui.On(Sub()
                  Start("keep")
                  Dim m = F.FrmMain
                  ' Every option is set through its control, then mnuLink3 saves the settings and
                  ' Restart loads them in a new main form.
                  Dim drive = NewFolder()
                  m.TextBox1.Text = drive
                  m.HScrollBar1.Value = 321
                  m.CheckEnableLog.Checked = True
                  m.CheckTime.Checked = True
                  m.CheckChanged.Checked = True
                  m.CheckDeleted.Checked = True
                  m.CheckOmit.Checked = True
                  m.TextOmit.Text = "tmp;bak"
                  m.CheckInc.Checked = True
                  m.TextInc.Text = "doc"
                  m.CheckLimitLog.Checked = True
                  ' The spinner's 77 comes back as TransactionsLimit, a Decimal.
                  m.UpDn1.Value = 77
                  m.CheckAutoSave.Checked = True
                  m.TextSave.Text = "datetime"
                  m.CheckWrap.Checked = True
                  m.CheckRemovable.Checked = True
                  m.CheckSplash.Checked = True
                  m.CheckKeyboard.Checked = True
                  m.RadioButton3.Checked = True
                  ' Icon set index 1 shows the IconSet2 pictures after the restart.
                  F.FrmIcons.ApplyIconSet(1)
                  Hit(m, "mnuLink3_LinkClicked")
                  Restart("keep")
                  m = F.FrmMain
                  ' CheckSplash is set to False in the General section after the restart. The
                  ' CheckSplash check below reads the restored control, not this value.
                  SaveSetting("Activity Indicator", "General", "CheckSplash", "False")
                  Assert.Equal(drive, m.Seldrive)
                  ' The scroll bar's 321 becomes the blink timer interval after the restart.
                  Assert.Equal(321, m.Timer1.Interval)
                  Assert.True(m.CheckEnableLog.Checked AndAlso m.CheckTime.Checked AndAlso m.CheckChanged.Checked AndAlso m.CheckDeleted.Checked)
                  Assert.True(m.CheckOmit.Checked AndAlso m.CheckInc.Checked AndAlso m.CheckLimitLog.Checked AndAlso m.CheckAutoSave.Checked)
                  Assert.Equal({"tmp;bak", "doc", "datetime"}, {m.TextOmit.Text, m.TextInc.Text, m.TextSave.Text})
                  Assert.Equal(77D, m.TransactionsLimit)
                  Assert.True(m.CheckWrap.Checked AndAlso m.logRTextBox.WordWrap)
                  Assert.True(m.CheckRemovable.Checked AndAlso m.CheckSplash.Checked)
                  Assert.True(InteractKeyboard)
                  Assert.True(m.RadioButton3.Checked)
                  Assert.Equal(1, IconIndex)
                  Assert.True(SameImage(Res.IconSet2Inactive, m.PicPreviewIcon.Image))
                  ' The panel that was shown when the settings were saved, panel 3, is shown
                  ' again.
                  Assert.Equal(3, ActivePanel)
                  Assert.True(m.PanGen3.Visible)
              End Sub)
    End Sub

    <Fact>
    Sub Tray_StartsThereIsSentBackShownAgainAndExited()
        Ui.On(Sub()
                  Start("tray", "Intray", "True")
                  Dim m = F.FrmMain
                  ' A start in the tray hides the window and shows only the tray icon.
                  Assert.True(Pump(Function() Not m.Visible))
                  Assert.True(m.NotifyIcon1.Visible)
                  Hit(m, "PropertiesToolStripMenuItem_Click")
                  Wait(500)
                  Assert.True(m.Visible)
                  ' A start without Intray shows the window straight away.
                  Start("tray")
                  m = F.FrmMain
                  Assert.True(m.Visible)
                  ' A drive and the extra indicator chosen in this run outlast the tray and back.
                  Dim drive = NewFolder()
                  m.ComboBox1.Items.Add(drive)
                  m.ComboBox1.SelectedItem = drive
                  m.CheckBox4.Checked = True
                  ' This menu item sends the window to the tray. The extra indicator and the tray
                  ' icon stay.
                  Hit(m, "ExitToolStripMenuItem2_Click")
                  Wait(300)
                  Assert.False(m.Visible)
                  Assert.True(IsOpen(F.FrmInd))
                  Assert.True(m.NotifyIcon1.Visible)
                  Hit(m, "PropertiesToolStripMenuItem_Click")
                  Wait(300)
                  Assert.True(m.Visible)
                  ' Closing the window hides it without disposing it, so the same form and its
                  ' state come back on a double-click of the tray icon.
                  m.Close()
                  Wait(300)
                  Assert.False(m.Visible)
                  Assert.False(m.IsDisposed)
                  Assert.True(IsOpen(F.FrmInd))
                  Hit(m, "NotifyIcon1_MouseDoubleClick")
                  Wait(300)
                  Assert.True(m.Visible)
                  Assert.Equal(drive, m.TextBox1.Text)
                  Assert.True(m.CheckBox4.Checked)
                  ' The other exit item really quits: the form is disposed, the drive and the
                  ' extra-indicator choice are saved, and no main form stays open.
                  Hit(m, "ExitToolStripMenuItem_Click")
                  Assert.True(m.IsDisposed)
                  Assert.Equal(drive, GetSetting("Activity Indicator", "tray", "Drive"))
                  Assert.Equal("True", GetSetting("Activity Indicator", "tray", "ShowExtraForm"))
                  Assert.Empty(Application.OpenForms.OfType(Of FrmMain))
              End Sub)
    End Sub

    <Fact>
    Sub Panels_OnlyTheChosenPanelShows()
        Ui.On(Sub()
                  Start("panels")
                  Dim m = F.FrmMain
                  ' The order 2, 3, 1 makes each panel switch from another one and ends on panel
                  ' 1.
                  For Each p In {2, 3, 1}
                      Hit(m, "Panel" & p & "_Click")
                      Assert.Equal(p, ActivePanel)
                      ' Exactly one panel shows: for p = 2 the flags are False, True, False.
                      ' GroupBox5 shows only with panel 3, each shown panel takes PanGen1's
                      ' bounds, and its tab turns forest green.
                      Assert.Equal({p = 1, p = 2, p = 3}, {m.PanGen1.Visible, m.PanGen2.Visible, m.PanGen3.Visible})
                      Assert.Equal(p = 3, m.GroupBox5.Visible)
                      Assert.Equal(m.PanGen1.Bounds, {m.PanGen1, m.PanGen2, m.PanGen3}(p - 1).Bounds)
                      Assert.Equal(Color.ForestGreen, {m.Panel1, m.Panel2, m.Panel3}(p - 1).BackColor)
                  Next
              End Sub)
    End Sub

    <Fact>
    Sub InfoForms_AboutGuideAndDonationOpen()
        Ui.On(Sub()
                  Start("info")
                  Dim m = F.FrmMain
                  Dim version = "", guide = False
                  ' The About label reads "Version " followed by the product version. Button1
                  ' closes the form.
                  WhenShown(Function() F.FrmAbout, Sub(w)
                                                       version = CType(w, FrmAbout).Label2.Text
                                                       Hit(w, "Button1_Click")
                                                   End Sub)
                  Hit(m, "AboutToolStripMenuItem2_Click")
                  Assert.Equal("Version " & Application.ProductVersion, version)
                  WhenShown(Function() F.FrmGuide1, Sub(w)
                                                        guide = w.Visible
                                                        Hit(w, "Button1_Click")
                                                    End Sub)
                  Hit(m, "HowToMakeASecongInstanceToolStripMenuItem_Click")
                  Assert.True(guide)
                  ' The donation timer runs from the start. Its tick opens the donation form and
                  ' stops the timer, so the form opens once.
                  Assert.True(m.TmrDonation.Enabled)
                  Hit(m, "TmrDonation_Tick")
                  Assert.True(IsOpen(F.FrmDonation))
                  Assert.False(m.TmrDonation.Enabled)
                  Hit(m, "WhyAskingForDonationToolStripMenuItem_Click")
                  Assert.True(IsOpen(F.FrmExplainDonations))
              End Sub)
    End Sub

    <Fact>
    Sub DiskSpace_FiguresOfTheWatchedDrive()
        Ui.On(Sub()
                  Dim d = Start("space")
                  ' Among the drives whose root is a prefix of the watched folder, the longest
                  ' root wins. With /tmp/x and roots / and /tmp, /tmp is chosen. TrimEnd keeps "/"
                  ' from turning into "//".
                  Dim drive = DriveInfo.GetDrives().Where(Function(x) (d & "/").StartsWith(x.Name.TrimEnd("/"c) & "/")).OrderBy(Function(x) x.Name.Length).Last()
                  ' Integer division by 1073741824 gives whole gigabytes and drops the rest, so
                  ' 100.9 GB counts as 100.
                  Dim total = CInt(drive.TotalSize \ 1073741824), free = CInt(drive.TotalFreeSpace \ 1073741824)
                  F.FrmMain.ChkShowActivity.Checked = True
                  Dim p = F.FrmLatestLines
                  Assert.Equal("Total: " & total & " GB", p.LblTotal.Text)
                  Assert.Equal("Free: " & free & " GB", p.LblFree.Text)
                  Assert.Equal("Used: " & (total - free) & " GB", p.LblUsed.Text)
                  ' Usage is rounded to a whole percent: a total of 3 with 1 free gives 2/3 × 100
                  ' = 66.67, shown as 67 %.
                  Assert.Equal("Usage: " & CInt((total - free) / total * 100) & " %", p.LblUsage.Text)
              End Sub)
    End Sub
End Class
