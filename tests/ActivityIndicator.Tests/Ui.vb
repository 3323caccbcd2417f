Imports System.Reflection
Imports System.Threading
Imports AppMy = ActivityIndicator.My

''' <summary>
''' The program's default form instances are kept per thread, so every test body runs on one UI
''' thread with a message loop (On) and reaches the forms as the program does (F.FrmMain ...).
''' </summary>
Friend Module Ui
    Private loopOwner As Control

    Friend ReadOnly Property F As AppMy.MyProject.MyForms
        Get
            Return AppMy.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs body on the UI thread; fails when it does not end within the time.</summary>
    Sub [On](body As Action, Optional seconds As Integer = 30)
        If loopOwner Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    loopOwner = New Control()
                                    loopOwner.CreateControl()
                                    ready.Set()
                                    Do ' (the start test's nested loop of the program ends this one too)
                                        Application.Run()
                                    Loop
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() [On](AddressOf Quit, 5) ' leaves no window to paint
        End If
        Dim err As Exception = Nothing
        Dim r = loopOwner.BeginInvoke(New MethodInvoker(Sub()
                                                            Try
                                                                body()
                                                            Catch ex As Exception
                                                                err = ex
                                                            End Try
                                                        End Sub))
        Assert.True(r.AsyncWaitHandle.WaitOne(seconds * 1000), "the UI thread hung")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds or the time is up; returns it.</summary>
    Function Pump(cond As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do Until cond() OrElse sw.ElapsedMilliseconds > ms
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
        Return cond()
    End Function

    Sub Wait(ms As Integer)
        Pump(Function() False, ms)
    End Sub

    ''' <summary>Calls a (private) member of the program by name; handlers get (Nothing, Nothing).</summary>
    Function Hit(target As Object, name As String, ParamArray args As Object()) As Object
        Dim m = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = {Nothing, Nothing}
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    Function NewFolder() As String
        Dim d = Path.Combine(Path.GetTempPath(), "ai" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>
    ''' Starts the program with a fresh settings set of this name as its argument, after saving
    ''' the given name/value pairs in it; the watched drive is a new folder, which is returned.
    ''' </summary>
    Function Start(setName As String, ParamArray setup As String()) As String
        Quit()
        Try
            DeleteSetting("Activity Indicator", setName)
        Catch ex As ArgumentException
        End Try
        Dim folder = NewFolder()
        SaveSetting("Activity Indicator", setName, "Drive", folder)
        For i = 0 To setup.Length - 1 Step 2
            SaveSetting("Activity Indicator", setName, setup(i), setup(i + 1))
        Next
        Restart(setName)
        Return folder
    End Function

    ''' <summary>
    ''' Ends what runs, clears the program's globals as a new
    ''' process has them and shows the main form with the settings set as the argument.
    ''' </summary>
    Sub Restart(setName As String)
        Quit()
        For Each g In GetType(Module1).GetFields()
            g.SetValue(Nothing, If(g.FieldType.IsValueType, Activator.CreateInstance(g.FieldType), Nothing))
        Next
        AppMy.Settings.FirstRun = False
        PassedCommand = setName
        F.FrmMain.Show()
    End Sub

    ''' <summary>Ends the program on the UI thread (the main form through its own exit).</summary>
    Sub Quit()
        For Each w In Application.OpenForms.Cast(Of Form)().ToList()
            If w Is F.m_FrmMain Then F.FrmMain.MyExit() Else If Not w.IsDisposed Then w.Close()
        Next
        F.FrmMain = Nothing
    End Sub

    ''' <summary>Raises the main form's watcher handler for a file in the folder /d.</summary>
    Sub Ev(kind As WatcherChangeTypes, name As String)
        Hit(F.FrmMain, "HotSpotFileSystemWatcher_Changed", F.FrmMain.HotSpotFileSystemWatcher, New FileSystemEventArgs(kind, "/d", name))
    End Sub

    ''' <summary>The main log's lines once it has at least count of them (the pool threads add them).</summary>
    Function LogLines(Optional count As Integer = 1) As String()
        Pump(Function() Lines(F.FrmMain.logRTextBox.Text).Length >= count, 3000)
        Return Lines(F.FrmMain.logRTextBox.Text)
    End Function

    Function Lines(text As String) As String()
        Return text.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' For a handler that shows a dialog: once the dialog is up, look runs (and closes it). Call
    ''' before the handler.
    ''' </summary>
    Sub WhenShown(dialog As Func(Of Form), look As Action(Of Form))
        loopOwner.BeginInvoke(New MethodInvoker(Sub()
                                                    Pump(Function() dialog().Visible)
                                                    look(dialog())
                                                End Sub))
    End Sub

    Function SameImage(a As Image, b As Image) As Boolean
        Dim x As New Bitmap(a), y As New Bitmap(b)
        If x.Size <> y.Size Then Return False
        For i = 0 To x.Width - 1
            For j = 0 To x.Height - 1
                If x.GetPixel(i, j) <> y.GetPixel(i, j) Then Return False
            Next
        Next
        Return True
    End Function

    ''' <summary>The next datagram the LED stand-in socket receives (it has a receive timeout).</summary>
    Function Recv(led As Net.Sockets.UdpClient) As String
        Dim from As Net.IPEndPoint = Nothing
        Return Text.Encoding.ASCII.GetString(led.Receive(from))
    End Function

    Function IsOpen(w As Form) As Boolean
        Return Application.OpenForms.Cast(Of Form)().Contains(w) AndAlso w.Visible
    End Function
End Module
