''' <summary>
''' Starts the program once for all tests as its own start does (its Main on a thread of its own,
''' from the folder /, with no countdowns saved), and lets each test act on the program's thread
''' as a user would.
''' </summary>
Module Program
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer
    Private started As formmain

    ''' <summary>
    ''' The running program's home screen.
    ''' </summary>
    ReadOnly Property Home As formmain
        Get
            SyncLock GetType(Program)
                If started Is Nothing Then
                    Directory.CreateDirectory("/windows")
                    IO.File.Delete("/windows/sysewsu.dat")
                    Environment.CurrentDirectory = "/"
                    Dim main As New Thread(Sub() GetType(formmain).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
                    main.IsBackground = True
                    main.Start()
                    Assert.True(Eventually(Function() Application.OpenForms.Count > 0, 20), "the home screen never showed")
                    started = Application.OpenForms(0)
                    Assert.True(Eventually(Function() started.Visible, 10))
                End If
                Return started
            End SyncLock
        End Get
    End Property

    Sub Ui(ByVal act As Action)
        Home.Invoke(act)
    End Sub

    Function Ui(Of T)(ByVal value As Func(Of T)) As T
        Return Home.Invoke(value)
    End Function

    ''' <summary>
    ''' Taps each control in turn, as a finger does: its Click handlers run.
    ''' </summary>
    Sub Tap(ByVal ParamArray controls As Control())
        For Each control In controls
            Ui(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty}))
        Next
    End Sub

    ''' <summary>
    ''' Taps a home screen icon, then go.
    ''' </summary>
    Sub Go(ByVal icon As PictureBox)
        Tap(icon, Home.PictureBoxgo)
    End Sub

    Function Eventually(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Thread.Sleep(100)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs a step (or none) on the program's thread, closes each message box that shows until the
    ''' step is done and the seconds have passed, and gives the boxes' texts.
    ''' </summary>
    Function Messages(ByVal act As Action, Optional ByVal seconds As Double = 0) As List(Of String)
        Dim texts As New List(Of String)
        Dim doing = Home.BeginInvoke(If(act, Sub() Return))
        Dim until = Date.Now.AddSeconds(seconds)
        Dim answered = Eventually(Function()
                                      Ui(Sub()
                                             For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                                 texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                                 box.Close()
                                             Next
                                         End Sub)
                                      Return doing.IsCompleted AndAlso Date.Now > until
                                  End Function, seconds + 10)
        Assert.True(answered, "the step did not end")
        Home.EndInvoke(doing)
        Return texts
    End Function

    ''' <summary>
    ''' Sets the stand-in device's state (Name=value lines), which it reads on every call.
    ''' </summary>
    Sub Device(ByVal ParamArray lines As String())
        Dim file = Path.Combine(Path.GetTempPath(), "selmenia-device.txt")
        IO.File.WriteAllLines(file, lines)
        Environment.SetEnvironmentVariable("COREDLL_STATE", file)
    End Sub

    ''' <summary>
    ''' What the stand-ins report on standard error while a step runs and for the seconds after.
    ''' </summary>
    Function StandardError(ByVal act As Action, Optional ByVal seconds As Double = 0) As String
        Dim file = Path.GetTempFileName()
        Dim saved = dup(2)
        Using capture As New FileStream(file, FileMode.Append)
            dup2(capture.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                act()
                Thread.Sleep(seconds * 1000)
            Finally
                dup2(saved, 2)
                close(saved)
            End Try
        End Using
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>
    ''' Whether the window of one form stands above the other's on the display (xwininfo lists the
    ''' topmost first).
    ''' </summary>
    Function Above(ByVal upper As Form, ByVal lower As Form) As Boolean
        Return Eventually(Function()
                              Dim xwininfo = Process.Start(New ProcessStartInfo("xwininfo", "-root -children") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                              Dim windows = xwininfo.StandardOutput.ReadToEnd()
                              xwininfo.WaitForExit()
                              Dim top = windows.IndexOf("""" & upper.Text & """")
                              Return top >= 0 AndAlso top < windows.IndexOf("""" & lower.Text & """")
                          End Function, 3)
    End Function
End Module
