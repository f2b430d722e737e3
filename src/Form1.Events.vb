Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PcapCheck writes list rows from PCAPfiles and reads indexes 0 to 2 (file, since, user),
        ' so three elements are the minimum.
        ReDim PCAPfiles(2)
        ' The recording pass reads CString rows 1 to 100: column 0 is the key, 1 the time and 2
        ' the user.
        ReDim CString(100, 5)
        ReDim Cdata(6, 1)
        ' In the recording pass, TCA(0, 0) holds the highest used row and rows from 1 hold the
        ' pending entries.
        ReDim TCA(100, 3)
        ' Columns 0, 1 and 3 are filled at login below. PcapCheck compares columns 4, 5 and 6.
        ReDim Agent(100, 6)
        ' Only column 0 gets labels. PcapCheck joins the column 1 values of rows 1, 5, 3 and 6
        ' into the stored file name.
        Cdata(1, 0) = "user"
        Cdata(3, 0) = "number"
        Cdata(5, 0) = "direction"
        Cdata(6, 0) = "duration"
        Version = My.Application.Info.Version.ToString
        Build = My.Application.Info.Version.Build.ToString
        Konfig.setup_lesen()
    End Sub

    'Start (CFstatus and PBX login) on the first tick, then the recording pass
    Private Sub SynchTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchTimer.Tick
        ' The flag is cleared before the login is tried, so a failed login leaves it False and
        ' later ticks run only PcapCheck.
        If StartUpFase Then
            StartUpFase = False
            CFstatus()
            Try
                htps = ""
                If Konfig.PBXhttps.Checked Then
                    htps = "s"
                    Dim co As New CertificateOverride
                    ' ServicePointManager is static, so this callback applies to every later HTTPS
                    ' request in the process, not only to the PBX.
                    ServicePointManager.ServerCertificateValidationCallback = AddressOf co.RemoteCertificateValidationCallback
                End If
                pbxUrl = "http" + htps + "://" + Konfig.PBXip.Text + "/" + Konfig.PBXsoap.Text
                pbxUser = Konfig.PBXuser.Text
                If pbxTimer IsNot Nothing Then pbxTimer.Abort()
                pbxTimer = New myPBX(Me)
                pbxTimer.Url = pbxUrl
                pbxTimer.Credentials = New NetworkCredential(pbxUser, Konfig.PBXpassw.Text)
                pbxSession = pbxTimer.Login(pbxUser, pbxKey)
                Dim members = pbxTimer.GroupMembers(pbxSession, Konfig.AgentGRP.Text)
                ' AgentCNT is the highest index, not a count. An empty group gives -1 and no rows.
                ' More than 101 members overrun Agent and end in the catch below.
                AgentCNT = members.Length - 1
                For i = 0 To AgentCNT
                    Agent(i, 0) = members(i).cn
                    Agent(i, 1) = members(i).e164
                    Agent(i, 3) = members(i).id.ToString
                Next
                ' Polling starts only after the agent table is filled.
                pbxTimer.startPolling()
                PBXlink.BackColor = Color.GreenYellow
            Catch ex As Exception
                PBXlink.BackColor = Color.Red
                Meldung("Error in PBX login " + pbxUrl + ": " + ex.Message, True, True)
            End Try
        End If
        ' This runs on every tick, including the first, whether or not the login succeeded.
        PcapCheck()
    End Sub

    'Buttons and header
    Private Sub GoKonfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoKonfig.Click
        ' When a password is set, the window opens only if PWTB matches it. VB's And evaluates
        ' both comparisons.
        If Konfig.Password.Text <> "" And PWTB.Text <> Konfig.Password.Text Then
            PLabel1.Visible = True
            PWTB.Visible = True
            PWTB.Focus()
            Exit Sub
        End If
        PLabel1.Visible = False
        ' The entered text is cleared, so the next opening asks again.
        PWTB.Text = ""
        Konfig.Show()
    End Sub

    Private Sub CLRview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLRview.Click
        MainLog.Items.Clear()
    End Sub

    Private Sub ErrorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorButton.Click
        ErrorLog.Items.Clear()
    End Sub

    Private Sub Last20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Last20.Click
        Try
            ' The path is relative, so this reads the same file in the working directory that
            ' SicherheitsXML appends to.
            Dim lines() As String = IO.File.ReadAllLines("iRecorder_Event_Log.txt")
            ErrorLog.Items.Clear()
            ' At most the last 30 lines are shown. For example, 50 lines show indexes 20 to 49,
            ' and fewer than 30 show all.
            For i = Math.Max(0, lines.Length - 30) To lines.Length - 1
                ErrorLog.Items.Add(lines(i))
            Next
        Catch ex As Exception
            Meldung("Error in reading iRecorder_Event_Log.txt", False, False)
        End Try
    End Sub

    Private Sub MALRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MALRM.Click
        MAlabel.BackColor = Color.Gray
    End Sub

    Private Sub MOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MOFF.Click
        ' Each click toggles the flag. A red button means MAoff is True.
        MAoff = Not MAoff
        MAlabel.BackColor = Color.Gray
        If MAoff Then
            MOFF.BackColor = Color.Red
        Else
            MOFF.BackColor = Color.Gray
        End If
    End Sub

    Private Sub Vorsicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vorsicht.Click
        Vorsicht.Visible = False
    End Sub

    Private Sub ExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBut.Click
        Me.Close()
    End Sub

    Private Sub MinButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinButt.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    'opens/closes the log view, the part of the window from MainLog on
    Private Sub Fensterbreite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fensterbreite.Click
        ' When the log is shown, the current width is stored in Tag and the form shrinks to 19
        ' pixels short of MainLog.Left. The next click restores the stored width.
        If Me.Width > MainLog.Left Then
            Fensterbreite.Tag = Me.Width
            Me.Width = MainLog.Left - 19
        Else
            Me.Width = Fensterbreite.Tag
        End If
    End Sub

    Private Sub MyHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyHelp.Click
        ' Any failure to start the browser is ignored.
        On Error Resume Next
        Process.Start("http://wiki.recorder-vendor.example/index.php?title=Reference10:Voice_Recorder/Setup#Recorder_Setup")
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MsgBox("Version " + Version + " Build " + Build, , "Voice Recorder")
    End Sub

    Private Sub RHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RHeader.MouseDown
        ' The offset is minus the click point within the form. For example, a click at X 10 on a
        ' header at Left 5 gives -15, and a mouse at screen X 300 then puts the form at 285,
        ' keeping the grab point under the cursor.
        mouseOffset = New Point(-e.X - RHeader.Left, -e.Y - RHeader.Top)
    End Sub

    Private Sub RHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RHeader.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim tmp As Point = Windows.Forms.Control.MousePosition
            tmp.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = tmp
        End If
    End Sub

End Class
