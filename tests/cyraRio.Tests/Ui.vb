<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms on one thread with a message loop, as the program does; the default
' instances Form1 and Konfig belong to that thread.
Public Module Ui
    Private host As Form
    Private uiThread As Threading.Thread
    Public Dir As String
    Public TimerArmed As Boolean

    Public ReadOnly Property F As cyraRio.Form1
        Get
            Return cyraRio.My.MyProject.Forms.Form1
        End Get
    End Property

    Public ReadOnly Property K As cyraRio.Konfig
        Get
            Return cyraRio.My.MyProject.Forms.Konfig
        End Get
    End Property

    Public Sub Run(ByVal a As Action)
        If host Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            uiThread = New Threading.Thread(Sub()
                                              host = New Form
                                              Dim h As IntPtr = host.Handle
                                              ready.Set()
                                              Application.Run()
                                          End Sub)
            uiThread.IsBackground = True
            uiThread.Start()
            ready.WaitOne()
        End If
        Dim err As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            a()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ' Ends the forms' thread after the last test, so that nothing is left painting at exit.
    Public Sub Quit()
        Run(Sub()
                cyraRio.My.MyProject.Forms.Form1 = Nothing
                cyraRio.My.MyProject.Forms.Konfig = Nothing
                host.Dispose()
                Application.ExitThread()
            End Sub)
        uiThread.Join()
    End Sub

    ' A new working folder; the setup, when given, saved there by Konfig; then a new Form1 shown,
    ' whose Load reads the setup. The timer is stopped after that: the tests run the ticks.
    Public Sub Start(Optional ByVal setup As Action(Of cyraRio.Konfig) = Nothing)
        Dir = Path.Combine(Path.GetTempPath(), "cyraRio-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Environment.CurrentDirectory = Dir
        Run(Sub()
                cyraRio.My.MyProject.Forms.Form1 = Nothing
                cyraRio.My.MyProject.Forms.Konfig = Nothing
                If setup IsNot Nothing Then
                    setup(K)
                    K.setup_speichern()
                End If
                F.Show()
                TimerArmed = F.SynchTimer.Enabled
                F.SynchTimer.Enabled = False
            End Sub)
    End Sub

    ' The setup of a recorder whose folders are under Dir: capture folder cap, store, backup.
    Public Sub Folders(ByVal k As cyraRio.Konfig)
        For Each d As String In {"cap", "store/REC", "backup", "tickets"}
            Directory.CreateDirectory(Path.Combine(Dir, d))
        Next
        k.NWDisk.Text = Dir
        k.CFpath.Text = "/cap"
        k.Storepath.Text = Dir & "/store/"
        k.CDRStorepath.Text = Dir & "/backup/"
        k.DecKey.Text = "secret"
    End Sub

    ' A tick of SynchTimer.
    Public Sub Tick()
        Run(Sub() GetType(cyraRio.Form1).GetMethod("SynchTimer_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, New Object() {Nothing, EventArgs.Empty}))
    End Sub

    Public Sub Pass()
        Run(Sub() F.PcapCheck())
    End Sub

    ' Waits up to 10 s for the condition, letting the form's thread run in between.
    Public Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim ok As Boolean
        For i As Integer = 1 To 100
            Run(Sub() ok = cond())
            If ok Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ' A port of 127.0.0.1 that nothing listens on.
    Public Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    Public Function Capture(ByVal key As String, ByVal size As Integer) As String
        Dim p As String = Path.Combine(Dir, "cap", key & ".pcap")
        File.WriteAllBytes(p, New Byte(size - 1) {})
        Return p
    End Function

    Public Function Stored(ByVal folder As String, ByVal pattern As String) As String()
        Return Directory.GetFiles(Path.Combine(Dir, folder), pattern)
    End Function
End Module

Public Class UiQuit
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub
End Class

' The PBX and reporting stand-in of stubs/pbx, on a free port of 127.0.0.1.
Public Class PbxStub
    Implements IDisposable
    Public Port As Integer
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "pbx-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly p As Process

    Public Sub New(ByVal ParamArray calls() As String)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "users.txt"), "11;Alice;201;agents" & vbLf & "12;Bob;202;agents" & vbLf & "13;Carol;203;others" & vbLf)
        File.WriteAllText(Path.Combine(folder, "calls.txt"), "")
        For Each c As String In calls
            AddCall(c)
        Next
        Port = FreePort()
        Dim exe As String = Path.GetDirectoryName(GetType(PbxStub).Assembly.Location)
        Do Until File.Exists(Path.Combine(exe, "stubs/pbx/bin/Debug/net48/pbx.exe"))
            exe = Path.GetDirectoryName(exe.TrimEnd("/"c))
        Loop
        Dim si As New ProcessStartInfo("mono", """" & Path.Combine(exe, "stubs/pbx/bin/Debug/net48/pbx.exe") & """ " & Port & " """ & folder & """")
        si.UseShellExecute = False
        si.RedirectStandardOutput = True
        p = Process.Start(si)
        p.StandardOutput.ReadLine()
    End Sub

    Public Sub AddCall(ByVal line As String)
        File.AppendAllText(Path.Combine(folder, "calls.txt"), line & vbLf)
    End Sub

    ' The setup that points the recorder at this stand-in.
    Public Sub Setup(ByVal k As cyraRio.Konfig)
        Folders(k)
        k.PBXip.Text = "127.0.0.1:" & Port
        k.PBXsoap.Text = "soap"
        k.PBXuser.Text = "rec"
        k.AgentGRP.Text = "agents"
        k.RepIPadr.Text = "127.0.0.1:" & Port
        k.RepPath.Text = "/report/"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        p.Kill()
    End Sub
End Class
