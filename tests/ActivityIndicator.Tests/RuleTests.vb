Imports System.Net
Imports System.Net.Sockets

''' <summary>The rules inside the jobs, where a fault would go unseen in normal use.</summary>
Public Class RuleTests
    ''' <summary>
    ''' Shorthand for the change kind most cases raise through Ev, whose log line then reads
    ''' "Create: /d/&lt;name&gt;".
    ''' </summary>
    Const Created = WatcherChangeTypes.Created

    <Fact>
    Sub Filters_OmitAndIncludeTestTheIndexOfEachPattern()
        ' The line is "Create: /d/a.txt": "/d" is found at 8, "a.txt" at 11, "create" at 0 (which
        ' a list does not count). Omitted when a pattern is found, left out when none of the
        ' include patterns is; however many patterns are missing.
        Dim cases = {("a.txt", "", False), ("b.txt", "", True), ("create", "", True),
                     ("b.txt;a.txt", "", False), ("create;b.txt", "", True), (";a.txt", "", True),
                     ("q;q;q;q;q;q;q;q;/d", "", False),
                     ("", "a.txt", True), ("", "b.txt", False), ("", "create", True),
                     ("", "b.txt;a.txt", True), ("", "b.txt;c.txt", False), ("", "b.txt;create", False),
                     ("", "q;q;q;q;q;q;q;q;q;/d", True), ("a.txt", "a.txt", False)}
        Ui.On(Sub()
                  Start("filters", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  For Each c In cases
                      ' A filter box is checked only when its pattern text is non-empty, so an
                      ' empty Item1 or Item2 switches that filter off for the case.
                      m.CheckOmit.Checked = c.Item1 <> ""
                      m.TextOmit.Text = c.Item1
                      m.CheckInc.Checked = c.Item2 <> ""
                      m.TextInc.Text = c.Item2
                      Dim before = LinesLogged
                      Ev(Created, "a.txt")
                      ' A case passes when exactly one new line matches Item3 being True, and no
                      ' new line matches False; for ("", "b.txt;c.txt", False), neither include
                      ' pattern is found in the line, so nothing is logged.
                      Assert.True(c.Item3 = (LinesLogged = before + 1), $"omit ""{c.Item1}"", include ""{c.Item2}""")
                  Next
              End Sub)
    End Sub

    <Fact>
    Sub DontLog_ChangeAndDeleteAreLeftOutOfTheLogButStillBlink()
        Ui.On(Sub()
                  ' Changed and Deleted are checked here, so those events reach the handler but
                  ' must not add lines.
                  Start("dontlog", "CheckEnableLog", "True", "CheckChanged", "True", "CheckDeleted", "True", "Response", "501")
                  Dim m = F.FrmMain
                  Ev(WatcherChangeTypes.Changed, "a.txt")
                  Ev(WatcherChangeTypes.Deleted, "a.txt")
                  Assert.Equal(0D, LinesLogged)
                  ' The active picture showing the preview icon's image means the indicator still
                  ' reacted to the two events that were not logged.
                  Assert.Same(m.PicActive.Image, m.PicPreviewIcon.Image)
                  Ev(Created, "a.txt")
                  Ev(WatcherChangeTypes.Renamed, "a.txt")
                  ' The lines are sorted before the comparison, so the check holds whichever of
                  ' the two lines arrives first.
                  Assert.Equal({"Create: /d/a.txt", "Rename: /d/a.txt"}, LogLines(2).OrderBy(Function(l) l))
                  m.CheckChanged.Checked = False
                  m.CheckDeleted.Checked = False
                  Ev(WatcherChangeTypes.Changed, "a.txt")
                  Ev(WatcherChangeTypes.Deleted, "a.txt")
                  ' With both boxes unchecked, the two events are logged and the count goes from 2
                  ' to 4, so a checked box is what keeps these kinds out.
                  Assert.Equal(4D, LinesLogged)
              End Sub)
    End Sub

    <Fact>
    Sub RepeatedLines_AreLoggedAndCountedEachTime()
        Ui.On(Sub()
                  Start("repeat", "CheckEnableLog", "True")
                  For i = 1 To 3
                      Ev(Created, "a.txt")
                  Next
                  ' Three identical events give a count of 3 and three equal lines, so repeats are
                  ' not merged.
                  Assert.Equal(3D, LinesLogged)
                  Assert.Equal({"Create: /d/a.txt", "Create: /d/a.txt", "Create: /d/a.txt"}, LogLines(3))
              End Sub)
    End Sub

    <Fact>
    Sub LineLimit_WhenCheckedClearsTheLogAndSavesItFirstOnlyWithAutosave()
        Ui.On(Sub()
                  ' Each tuple is (limit, autosave): no limit, a limit without autosave, and a
                  ' limit with autosave.
                  For Each c In {(False, False), (True, False), (True, True)}
                      Dim limit = c.Item1, autosave = c.Item2
                      Dim name = "limit" & autosave.ToString()
                      Dim saved = Path.Combine(Application.StartupPath, "logs", name & ".log")
                      ' Each case saves under its own name, and a file left by an earlier run is
                      ' removed so the later File.Exists check reflects only this case.
                      If File.Exists(saved) Then File.Delete(saved)
                      Start("limit", "CheckEnableLog", "True", "LogLimit", limit.ToString(), "TransactionsLimit", "3", "AutoSave", autosave.ToString(), "Textsave", name)
                      For i = 1 To 2
                          Ev(Created, i & ".txt")
                          ' Waiting for each line before raising the next keeps the count at
                          ' exactly 2 before the third event.
                          LogLines(i)
                      Next
                      Assert.Equal(2D, LinesLogged)
                      Ev(Created, "3.txt")
                      If Not limit Then
                          Assert.Equal(3D, LinesLogged)
                          Assert.Equal(3, LogLines(3).Length)
                          Continue For
                      End If
                      ' With the limit on, the third line reaches TransactionsLimit 3 and the log
                      ' is cleared, so the count is 0 instead of 3.
                      Assert.Equal(0D, LinesLogged)
                      Assert.Equal(autosave, File.Exists(saved))
                      ' The saved file holds the log as it was before the clearing, so it still
                      ' contains the second line.
                      If autosave Then Assert.Contains("Create: /d/2.txt", Lines(File.ReadAllText(saved)))
                  Next
              End Sub)
    End Sub

    <Fact>
    Sub HoldCountdown_ReleasesTheLogAfterTheHoldTime()
        Ui.On(Sub()
                  Start("countdown", "CheckEnableLog", "True", "Maxholdtime", "2")
                  Dim m = F.FrmMain
                  m.CheckHold.Checked = True
                  Assert.True(m.Timer3.Enabled)
                  ' A long interval keeps the timer from firing by itself, so only the manual Hit
                  ' calls move the countdown.
                  m.Timer3.Interval = 60000 ' the ticks below stand for the seconds
                  Ev(Created, "a.txt")
                  ' While the log is held, the event's line goes to the hold box first.
                  Assert.True(Pump(Function() m.HoldRTextBox.Text <> ""))
                  ' With Maxholdtime 2, the first tick shows 1 sec and the second shows 0 secs,
                  ' and hold stays on through both.
                  For Each secs In {1, 0}
                      Hit(m, "Timer3_Tick")
                      Assert.Equal("unholding log in " & secs & " secs", m.StatLblSave.Text)
                      Assert.True(m.CheckHold.Checked)
                  Next
                  ' The third tick releases the hold, stops Timer3 and reports the log as free.
                  Hit(m, "Timer3_Tick")
                  Assert.False(m.CheckHold.Checked)
                  Assert.False(m.Timer3.Enabled)
                  Assert.Equal("log is free", m.StatLblSave.Text)
                  ' The release moves the held line into the main log and empties the hold box.
                  Assert.Equal({"Create: /d/a.txt"}, LogLines())
                  Assert.Equal("", m.HoldRTextBox.Text)
                  m.CheckHold.Checked = True
                  ' Checking hold again restarts the countdown from the full Maxholdtime of 2.
                  Assert.Equal("unholding log in 2 secs", m.StatLblSave.Text)
              End Sub)
    End Sub

    <Fact>
    Sub UnwatchableDrive_FallsBackToThePreviousOneWithoutAHang()
        ' The 20-second limit makes a hang on an unwatchable path fail the test instead of
        ' blocking it.
        Ui.On(Sub()
                  Dim d = Start("nowatch", "CheckEnableLog", "True")
                  Dim m = F.FrmMain
                  ' A missing path and the root are both refused, and the box, Seldrive and the
                  ' watcher all return to the previous folder while watching goes on.
                  For Each bad In {"/no/such/drive", "/"}
                      m.TextBox1.Text = bad
                      Assert.Equal(d, m.TextBox1.Text)
                      Assert.Equal(d, m.Seldrive)
                      Assert.Equal(d, m.HotSpotFileSystemWatcher.Path)
                      Assert.True(m.HotSpotFileSystemWatcher.EnableRaisingEvents)
                  Next
                  File.WriteAllText(Path.Combine(d, "still.txt"), "x")
                  ' A real file written to the folder shows the watcher still raises events after
                  ' the refused changes.
                  Assert.True(Pump(Function() m.logRTextBox.Text.Contains("still.txt")))
                  ' With no drive before it, nothing is watched.
                  Start("nowatch", "Drive", "/no/such/drive")
                  Assert.Equal("", F.FrmMain.TextBox1.Text)
                  Assert.False(F.FrmMain.HotSpotFileSystemWatcher.EnableRaisingEvents)
              End Sub, 20)
    End Sub

    <Fact>
    Sub LedOff_CarriesTheOutputNumberAsEachWayOffSendsIt()
        ' Unchecking sends "OFF" & the number even when it is 0; the exit sends it only above 0.
        Using led As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            ' With a receive timeout, Recv throws instead of waiting forever when no datagram is
            ' sent.
            led.Client.ReceiveTimeout = 3000
            ' Binding to port 0 lets the system pick a free port, which is then passed to the
            ' program as TargetPort.
            Dim port = CType(led.Client.LocalEndPoint, IPEndPoint).Port.ToString()
            Ui.On(Sub()
                      ' Each tuple is (output number, message after Timer1's tick, message after
                      ' unchecking CheckBox7, message after the exit).
                      For Each c In {("0", "OFF", "OFF0", "OFF"), ("4", "OFF4", "OFF4", "OFF4")}
                          Start("ledoff", "TargetIP", "127.0.0.1", "TargetPort", port, "TargetOutput", c.Item1, "LANBroadcast", "True", "Response", "501")
                          Dim m = F.FrmMain
                          Ev(Created, "a.txt")
                          ' ON carries the number only when it is nonzero: Replace turns "0" into
                          ' "ON" and leaves "4" as "ON4".
                          Assert.Equal("ON" & c.Item1.Replace("0", ""), Recv(led))
                          Hit(m, "Timer1_Tick")
                          Assert.Equal(c.Item2, Recv(led))
                          m.CheckBox7.Checked = False
                          Assert.Equal(c.Item3, Recv(led))
                          ' CheckBox7 is checked again before MyExit, so the message the exit
                          ' sends can be received.
                          m.CheckBox7.Checked = True
                          m.MyExit()
                          Assert.Equal(c.Item4, Recv(led))
                      Next
                  End Sub)
        End Using
    End Sub

    <Fact>
    Sub RemovableDrives_AreListedOnlyWhenAsked()
        ' A mount under /media is a removable drive to the drive-type stand-in.
        Dim name = "ai" & Guid.NewGuid().ToString("N").Substring(0, 6), mnt = "/media/" & name
        ' Runs a command without the shell and returns its exit code, so the mount's success can
        ' be asserted.
        Dim run = Function(cmd As String, a As String)
                      Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(cmd, a) With {.UseShellExecute = False})
                      p.WaitForExit()
                      Return p.ExitCode
                  End Function
        Directory.CreateDirectory(mnt)
        ' A tmpfs is mounted on a fresh directory under /media, and the random suffix keeps it
        ' apart from other mounts.
        Assert.Equal(0, run("mount", "-t tmpfs /dev/shm/" & name & " " & mnt))
        Try
            Ui.On(Sub()
                      Start("removable")
                      Dim m = F.FrmMain
                      Dim listed = Function() m.ComboBox1.Items.Cast(Of String)().ToList()
                      Assert.DoesNotContain(mnt, listed())
                      m.CheckRemovable.Checked = True
                      ' The mount is listed only while CheckRemovable is checked, and / stays
                      ' listed alongside it.
                      Assert.Contains(mnt, listed())
                      Assert.Contains("/", listed())
                      m.CheckRemovable.Checked = False
                      Assert.DoesNotContain(mnt, listed())
                  End Sub)
        Finally
            ' The mount and its directory are removed even when an assertion inside fails.
            run("umount", mnt)
            Directory.Delete(mnt)
        End Try
    End Sub
End Class
