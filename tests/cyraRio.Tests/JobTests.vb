''' <summary>
''' Tests of the recorder's main window (Form1) and setup window (Konfig), run through the Ui
''' module. Each test calls Start to make a fresh temp folder, optionally fills Konfig and saves it,
''' and shows Form1. It then drives the program by hand with Tick (the timer handler) and Pass
''' (PcapCheck), and checks the forms inside Run on their own thread. PbxStub starts an external
''' process that serves PBX users and calls from text files. The forms and Dir are shared module
''' state, so tests run one at a time, and the UiQuit fixture ends the forms' thread after the
''' class.
''' </summary>
Public Class JobTests
    Implements IClassFixture(Of UiQuit)

    ''' <summary>
    ''' Names of non-public Konfig properties whose Text is written and read back by reflection. A
    ''' name that is not such a property makes GetProperty return Nothing, and GetValue then throws.
    ''' </summary>
    Private ReadOnly texts() As String = {"Password", "PlayerPort", "DecKey", "innoLic", "Rname", "PlayerPW", "OUTDIR", "NWDisk", "CDRNWDisk",
        "CFpath", "CFCDR", "IPAddr", "CDRIPAddr", "CFuser", "CDRCFuser", "CFpass", "CDRCFpass", "CDRStorepath", "REStorePath", "CDRREStorePath",
        "KeepAlive", "TCRPath", "TCRTimeOut", "XMLNumber", "Storepath", "AutoClear", "AgentGRP", "AppPort", "AppIPadr", "AppLstring", "RepIPadr",
        "RepUser", "RepPW", "RepPath", "TrunkAccess", "emailAccount", "emailServer", "emailPassword", "PBXip", "PBXuser", "PBXpassw", "PBXsoap"}
    ''' <summary>
    ''' Konfig properties handled through Checked, all set True by the round-trip test.
    ''' </summary>
    Private ReadOnly boxes() As String = {"InTask", "NoSmallFiles", "HTTPS", "TCRec", "CDRHTTPS", "Syslog", "RepHttps", "SwapIO", "SwapInternal", "PBXhttps", "AppRadioTCP"}

    ''' <summary>
    ''' Returns Object, so callers reach .Text and .Checked through late binding.
    ''' </summary>
    Private Shared Function Ctl(ByVal k As cyraRio.Konfig, ByVal name As String) As Object
        Return GetType(cyraRio.Konfig).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(k)
    End Function

    ''' <summary>
    ''' Lines are joined with LF so one Contains check searches the whole list. Any item that is not
    ''' a String makes Cast throw.
    ''' </summary>
    Private Shared Function Log(ByVal list As ListBox) As String
        Return String.Join(vbLf, list.Items.Cast(Of String)())
    End Function

    <Fact>
    Public Sub StartWithoutSetupFileLogsErrorAndArmsTimer()
        ' With no setup action, setup_speichern is not called, so the new folder has no setup file
        ' for Load to read.
        Start()
        Run(Sub() Assert.Contains("Error in rading Setup", Log(F.MainLog)))
        ' Start records SynchTimer.Enabled before it turns the timer off, so this sees the state
        ' Load left even after the read error.
        Assert.True(TimerArmed)
    End Sub

    <Fact>
    Public Sub SetupPasswordGuardsSetupWindow()
        Start(Sub(k) k.Password.Text = "pw")
        Run(Sub()
                ' With a password set, the first click is expected to show PWTB, not the setup
                ' window. Only the matching text "pw" lets Konfig show.
                F.GoKonfig.PerformClick()
                Assert.False(K.Visible)
                Assert.True(F.PWTB.Visible)
                F.PWTB.Text = "wrong"
                F.GoKonfig.PerformClick()
                Assert.False(K.Visible)
                F.PWTB.Text = "pw"
                F.GoKonfig.PerformClick()
                Assert.True(K.Visible)
            End Sub)
    End Sub

    'also the title and the mode of a read setup
    <Fact>
    Public Sub SavedSetupIsReadBackWithEveryField()
        ' Every text field gets "v" plus its name, so Rname becomes "vRname", the value expected
        ' at the end of the header.
        Start(Sub(k)
                  For Each n As String In texts
                      Ctl(k, n).Text = "v" & n
                  Next
                  For Each n As String In boxes
                      Ctl(k, n).Checked = True
                  Next
              End Sub)
        ' The saved XML must not contain the password field's plain value.
        Assert.DoesNotContain("vPBXpassw", File.ReadAllText(Path.Combine(Dir, "iRecorder_Setup.xml")))
        Run(Sub()
                Dim saved As New Dictionary(Of String, String)
                For Each n As String In texts
                    saved(n) = Ctl(K, n).Text
                Next
                ' Clearing the default instance makes the next K access build a new Konfig, so
                ' setup_lesen fills a fresh form rather than the one that was saved.
                cyraRio.My.MyProject.Forms.Konfig = Nothing
                K.setup_lesen()
                For Each n As String In texts
                    Assert.Equal(saved(n), Ctl(K, n).Text)
                Next
                For Each n As String In boxes
                    Assert.True(Ctl(K, n).Checked, n)
                Next
                Assert.EndsWith("VOICE RECORDER - vRname", F.RHeader.Text)
                ' TCRec was checked, so the TCR mode lamp is expected lit and the standard one
                ' gray.
                Assert.Equal(Color.GreenYellow, F.RECTCR.BackColor)
                Assert.Equal(Color.Gray, F.RECSTD.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub TestButtonChecksCaptureFolder()
        Start(Sub(k)
                  ' The capture folder Dir/cap does not exist yet, so the first click must report
                  ' an error.
                  k.NWDisk.Text = Dir
                  k.CFpath.Text = "/cap"
              End Sub)
        Run(Sub()
                K.Show()
                K.Button1.PerformClick()
                Assert.Equal(Color.Red, F.PCAPlamp.BackColor)
                Assert.Equal("Error", K.NWtest.Text)
                Assert.Contains("PCAP folder not found", Log(F.ErrorLog))
            End Sub)
        Directory.CreateDirectory(Path.Combine(Dir, "cap"))
        Run(Sub()
                K.Button1.PerformClick()
                Assert.Equal(Color.GreenYellow, F.PCAPlamp.BackColor)
                ' After a successful check, NWDisk.Tag is expected to hold the disk path.
                Assert.Equal(Dir, K.NWDisk.Tag)
                K.AutoDetect.Checked = True
                ' With AutoDetect on and CFpath holding the full path, Tag joined with CFpath must
                ' still name an existing folder.
                K.CFpath.Text = Dir & "/cap"
                K.Button1.PerformClick()
                Assert.Equal(Color.GreenYellow, F.PCAPlamp.BackColor)
                Assert.True(Directory.Exists(K.NWDisk.Tag & K.CFpath.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub SetupListsCapturesAndShowsPaths()
        ' Folders creates cap, store/REC, backup and tickets under Dir. Capture then writes a
        ' 10-byte K1.pcap into cap.
        Start(AddressOf Folders)
        Capture("K1", 10)
        Run(Sub()
                K.Show()
                K.Button1.PerformClick()
                Assert.Equal("O.K.", K.NWtest.Text)
                K.Button2.PerformClick()
                Assert.Equal(1, K.ListBox1.Items.Count)
                K.TCRPath.Text = "t"
                K.IPAddr.Text = "host"
                ' ResPath joins IPAddr and CFpath: "host" and "/cap" give "host/cap/". Setting
                ' REStorePath and clearing it again must bring that form back.
                Assert.Equal("host/cap/", K.ResPath.Text)
                Assert.Equal("http://host/t/", K.RESTCRPath.Text)
                K.REStorePath.Text = "nas"
                K.REStorePath.Text = ""
                Assert.Equal("host/cap/", K.ResPath.Text)
                K.RepIPadr.Text = "rep:81"
                K.RepPath.Text = "/r/"
                Assert.Equal("http://rep:81/r/", K.RepRes.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PassStoresCaptureOfEndedCall()
        ' The stub gets both lines in calls.txt before its process starts.
        Using pbx As New PbxStub("11;501;K1;0711555;1;OUT;0", "11;501;K1;0711555;0;OUT;42")
            Start(AddressOf pbx.Setup)
            Capture("K1", 2000)
            ' SynchTimer_Tick is non-public, so Tick invokes it by reflection. One tick must store
            ' the capture, remove it from cap and copy it to backup.
            Tick()
            ' The expected name joins 201 (the extension of user 11 in the stub's users.txt), OUT,
            ' 0711555, 42 from the second call line, and the key K1.
            Dim name As String = "*_201.OUT.0711555_42_K1"
            Dim files() As String = Stored("store", name & ".pcap")
            Assert.Single(files)
            Assert.Empty(Stored("cap", "*"))
            Assert.Empty(Stored("store/REC", "*"))
            Assert.Single(Stored("backup", name & ".pcap"))
            Assert.Single(Stored("backup", name & ".xml"))
            ' The stored XML is expected in encrypted form: no "summary" in the raw text, but a
            ' report/summary tree once AESent decrypts it.
            Dim xml As String = File.ReadAllText(Stored("store", name & ".xml")(0)).Trim()
            Assert.DoesNotContain("summary", xml)
            Run(Sub()
                    Dim doc As New Xml.XmlDocument
                    doc.LoadXml(F.AESent(xml))
                    Assert.Equal("K1", doc.SelectSingleNode("report/summary/@id").Value)
                    Assert.Equal(Path.GetFileName(files(0)), doc.SelectSingleNode("report/summary/SecFN/@SecFN").Value)
                    ' SecFL is expected to be the capture's byte length, 2000 as written by
                    ' Capture.
                    Assert.Equal("2000", doc.SelectSingleNode("report/summary/SecFL/@SecFL").Value)
                    For Each n As String In {"SecFW", "SecFC", "Note", "Build", "Ext1"}
                        Assert.NotNull(doc.SelectSingleNode("report/summary/" & n))
                    Next
                End Sub)
        End Using
    End Sub

    'no disk: the capture folder on a share \\server\share (here Dir's first folder and the
    'rest) under the restore path; a capture whose copy fails stays
    <Fact>
    Public Sub PassReadsShareAndKeepsCaptureWhoseCopyFails()
        Using pbx As New PbxStub("11;1;K1;0711555;0;OUT;42", "12;2;K2;0711666;0;IN;7")
            Start(Sub(k)
                      pbx.Setup(k)
                      k.NWDisk.Text = ""
                      ' Dir without its leading slash and with backslashes, e.g. "/tmp/cyraRio-x"
                      ' becomes "tmp\cyraRio-x".
                      k.REStorePath.Text = Dir.Substring(1).Replace("/", "\")
                  End Sub)
            Capture("K1", 2000)
            Dim k2 As String = Capture("K2", 2000)
            ' An empty K2.pcap already in store/REC, ahead of the tick.
            File.WriteAllText(Path.Combine(Dir, "store", "REC", "K2.pcap"), "")
            Tick()
            Assert.Single(Stored("store", "*_201.OUT.0711555_42_K1.pcap"))
            Assert.True(File.Exists(k2))
            Assert.Empty(Stored("store", "*K2.xml"))
        End Using
    End Sub

    <Fact>
    Public Sub ThreatCallRecordingKeepsOnlyTicketedCalls()
        ' The third call's number 999 equals XMLNumber below. After the first tick, K3 is expected
        ' deleted, while K1 and K2 wait unstored.
        Using pbx As New PbxStub("11;1;K1;0711555;0;OUT;42", "12;2;K2;0711666;0;IN;7", "13;3;K3;999;0;OUT;5")
            Start(Sub(k)
                      pbx.Setup(k)
                      k.TCRec.Checked = True
                      k.TCRPath.Text = "/tickets"
                      k.TCRTimeOut.Text = "5"
                      k.XMLNumber.Text = "999"
                  End Sub)
            Dim k1 As String = Capture("K1", 2000), k2 As String = Capture("K2", 2000), k3 As String = Capture("K3", 2000)
            Tick()
            Assert.False(File.Exists(k3))
            Assert.True(File.Exists(k1) And File.Exists(k2))
            Assert.Empty(Stored("store", "*.pcap"))
            ' A ticket for extension 201, Alice's in users.txt, whose user id 11 starts K1's call
            ' line.
            File.WriteAllText(Path.Combine(Dir, "tickets", "t1.txt"), "201" & vbLf)
            ' WaitFor polls up to 100 times, 100 ms apart, running the check on the forms' thread
            ' each time.
            Assert.True(WaitFor(Function() F.Agent(0, 4) = "K1" And F.Agent(1, 4) = "K2"))
            Run(Sub()
                    For i As Integer = 1 To 100
                        ' Backdates K2's ticket entry by ten minutes across the hour: at minute 3,
                        ' (3+50) Mod 60 gives 53. With TCRTimeOut 5 that is past the timeout, so
                        ' K2 is expected deleted on the next pass.
                        If F.TCA(i, 3) IsNot Nothing AndAlso F.TCA(i, 3).EndsWith("K2.pcap") Then F.TCA(i, 2) = ((Now.Minute + 50) Mod 60).ToString
                    Next
                End Sub)
            Pass()
            Assert.Single(Stored("store", "*_201.OUT.0711555_42_K1.pcap"))
            Assert.False(File.Exists(k2))
            Assert.Empty(Stored("store", "*K2.pcap"))
            ' The ticket file is expected consumed by the pass.
            Assert.Empty(Stored("tickets", "*"))
        End Using
    End Sub

    'with the reporting server not reachable
    <Fact>
    Public Sub CaptureWithoutReportIsStoredAfterTimeOut()
        Start(Sub(k)
                  Folders(k)
                  ' FreePort returns a port nothing listens on, so every report request fails.
                  k.RepIPadr.Text = "127.0.0.1:" & FreePort()
                  k.RepPath.Text = "/report/"
              End Sub)
        Dim old As String = Capture("K1", 2000), young As String = Capture("K2", 2000), failed As String = Capture("K3", 2000)
        ' "old" and "failed" are over two hours old, "young" is new. Only "old" is expected
        ' stored, with U in each name field that PBX-fed tests fill from a call. "failed" is kept
        ' because K3.pcap already sits in store/REC.
        File.SetLastWriteTime(old, Now.AddMinutes(-140))
        File.SetLastWriteTime(failed, Now.AddMinutes(-130))
        File.WriteAllText(Path.Combine(Dir, "store", "REC", "K3.pcap"), "")
        ' CFstatus runs before the pass.
        Run(Sub() F.CFstatus())
        Pass()
        Assert.Single(Stored("store", "*_U.U.U_U_K1.pcap"))
        Assert.False(File.Exists(old))
        Assert.True(File.Exists(young))
        Assert.True(File.Exists(failed))
        Run(Sub()
                Assert.Equal(Color.Red, F.CDRlamp.BackColor)
                Assert.Contains("Reporting not reachable", Log(F.ErrorLog))
                ' The kept K3 capture must not be logged as a storing error.
                Assert.DoesNotContain("Error in storing", Log(F.ErrorLog))
            End Sub)
    End Sub

    <Fact>
    Public Sub SmallCaptureIsDeletedNotStored()
        Using pbx As New PbxStub("11;1;K1;0711555;0;OUT;42")
            Start(Sub(k)
                      pbx.Setup(k)
                      k.NoSmallFiles.Checked = True
                  End Sub)
            ' 500 bytes counts as small with NoSmallFiles on. The 2000-byte K2 has no call in the
            ' stub, so it is stored under U fields once aged.
            Dim small As String = Capture("K1", 500), late As String = Capture("K2", 2000)
            File.SetLastWriteTime(small, Now.AddMinutes(-140))
            File.SetLastWriteTime(late, Now.AddMinutes(-130))
            Tick()
            Assert.False(File.Exists(small))
            Assert.Empty(Stored("store", "*K1*"))
            Assert.Single(Stored("store", "*_U.U.U_U_K2.pcap"))
            Assert.Empty(Stored("store/REC", "*"))
        End Using
    End Sub

    <Fact>
    Public Sub PbxLinkFillsAgentsAndFollowsCalls()
        Using pbx As New PbxStub()
            Start(AddressOf pbx.Setup)
            Tick()
            Run(Sub()
                    Assert.Equal(Color.GreenYellow, F.PBXlink.BackColor)
                    Assert.Equal(1, F.AgentCNT)
                    ' Expects Bob's name, extension and user id in row 1 and an AgentCNT of 1.
                    Assert.Equal({"Bob", "202", "12"}, {F.Agent(1, 0), F.Agent(1, 1), F.Agent(1, 3)})
                End Sub)
            Capture("K1", 2000)
            ' The call is appended to calls.txt after the stub has started. The wait shows the
            ' form is expected to pick it up on its own.
            pbx.AddCall("12;7;K1;0711555;1;OUT;0")
            Assert.True(WaitFor(Function() F.Agent(1, 5) = "True" And F.Agent(1, 4) = "K1"))
            Pass()
            Run(Sub()
                    Assert.Equal("K1.pcap", F.ListView1.Items(0).Text)
                    Assert.Equal("0711555", F.ListView1.Items(0).SubItems(2).Text)
                    ' With StartUpFase set, a tick followed by three seconds is expected to leave
                    ' pollActive at 1.
                    F.StartUpFase = True
                End Sub)
            Tick()
            Threading.Thread.Sleep(3000)
            Assert.True(WaitFor(Function() F.pollActive = 1))
        End Using
    End Sub

    <Fact>
    Public Sub PbxLoginFailureTurnsLinkRed()
        Start(Sub(k)
                  ' No listener on this port, so the PBX login must fail.
                  k.PBXip.Text = "127.0.0.1:" & FreePort()
                  k.PBXsoap.Text = "soap"
              End Sub)
        Tick()
        Run(Sub()
                Assert.Equal(Color.Red, F.PBXlink.BackColor)
                Assert.Contains("Error in PBX login", Log(F.ErrorLog))
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstRecordingIsAnnouncedToExternalApplication()
        ' Port 0 lets the system choose a free port. This listener stands in for the external
        ' application.
        Dim app As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        app.Start()
        Using pbx As New PbxStub("11;7;K1;0711555;1;OUT;0")
            Start(Sub(k)
                      pbx.Setup(k)
                      k.AppRadioTCP.Checked = True
                      k.AppIPadr.Text = "127.0.0.1"
                      k.AppPort.Text = CType(app.LocalEndpoint, Net.IPEndPoint).Port.ToString
                  End Sub)
            Capture("K1", 2000)
            Tick()
            Assert.True(WaitFor(Function() F.Agent(0, 4) = "K1"))
            Pass()
            ' AcceptTcpClient blocks until the recorder connects. Only its first line is read.
            Dim line As String = New StreamReader(app.AcceptTcpClient().GetStream()).ReadLine()
            Assert.Equal("!FRST!Alice!K1!201", line)
            Run(Sub() Assert.Equal(Color.GreenYellow, F.LedAppLInk.BackColor))
        End Using
        app.Stop()
    End Sub

    <Fact>
    Public Sub MasterAlarmIsResetAndSwitchedOff()
        Start()
        Run(Sub()
                ' A message with both flags True lights the master alarm and is kept as the last
                ' master message.
                F.Meldung("disk gone", True, True)
                Assert.Equal(Color.Red, F.MAlabel.BackColor)
                Assert.Equal("disk gone", F.RecLastMaster.Text)
                F.MALRM.PerformClick()
                Assert.Equal(Color.Gray, F.MAlabel.BackColor)
                ' After MOFF, a message with both flags True is expected to leave the label gray
                ' and the last message unchanged. After a second MOFF, a message with False as its
                ' second argument must turn it red again.
                F.MOFF.PerformClick()
                F.Meldung("disk gone again", True, True)
                Assert.Equal(Color.Gray, F.MAlabel.BackColor)
                Assert.Equal("disk gone", F.RecLastMaster.Text)
                F.MOFF.PerformClick()
                F.Meldung("disk gone again", False, True)
                Assert.Equal(Color.Red, F.MAlabel.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Last20ShowsLast30LinesOfSyslog()
        Start(Sub(k) k.Syslog.Checked = True)
        Run(Sub()
                ' There are 35 messages with True as second argument and one "note" with False.
                ' Last20 is expected to show only the newest 30 of the 35: event 6 through event
                ' 35.
                For i As Integer = 1 To 35
                    F.Meldung("event " & i, True, False)
                Next
                F.Meldung("note", False, False)
                F.Last20.PerformClick()
                Assert.Equal(30, F.ErrorLog.Items.Count)
                Assert.EndsWith(" event 6", F.ErrorLog.Items(0))
                Assert.EndsWith(" event 35", F.ErrorLog.Items(29))
                F.ErrorButton.PerformClick()
                F.CLRview.PerformClick()
                ' ErrorButton then CLRview must leave both lists empty.
                Assert.Equal(0, F.ErrorLog.Items.Count + F.MainLog.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub LogViewOpensAndCloses()
        Start()
        Run(Sub()
                Dim w As Integer = F.Width
                ' The first click narrows the window to less than MainLog's left edge. The second
                ' click restores the old width.
                F.Fensterbreite.PerformClick()
                Assert.True(F.Width < F.MainLog.Left)
                F.Fensterbreite.PerformClick()
                Assert.Equal(w, F.Width)
            End Sub)
    End Sub

    'the rules the setup and the report rest on
    <Fact>
    Public Sub AesGivesBackTextOnlyWithItsKey()
        Start()
        Run(Sub()
                ' AESver and AESent must round-trip. Empty input and non-Base64 input both give
                ' back "", and a changed UserSchluessel must not decrypt the text.
                Dim c As String = F.AESver("ON")
                Assert.NotEqual("ON", c)
                Assert.Equal("ON", F.AESent(c))
                Assert.Equal("", F.AESent(""))
                Assert.Equal("", F.AESent("no base64!"))
                F.UserSchluessel = "DecKey"
                Assert.NotEqual("ON", F.AESent(c))
            End Sub)
    End Sub

    <Fact>
    Public Sub TicketTimeCountsAcrossTheHour()
        Start()
        Run(Sub()
                ' With TCRto 5: at minute 2, (2+54) Mod 60 gives 56, six minutes back across the
                ' hour, expected True. Four minutes back (58), or the current minute, is expected
                ' False.
                F.TCRto = 5
                Assert.False(F.DeltaMinuten(Now.Minute))
                Assert.True(F.DeltaMinuten((Now.Minute + 54) Mod 60))
                Assert.False(F.DeltaMinuten((Now.Minute + 56) Mod 60))
            End Sub)
    End Sub
End Class
