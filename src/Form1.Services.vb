Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'key of the setup file, used while no DecKey is set
    Private Const EigenerSchluessel As String = "cyraRio iRecorder Setup"

    'Log: newest line on top, errors also into the error log and the syslog file
    Public Sub Meldung(ByVal text As String, ByVal isError As Boolean, ByVal alarm As Boolean)
        ' Each line gets the current time as a prefix and is inserted at index 0, so the newest
        ' entry is on top. Any failure is swallowed after file number 99 is closed, so logging
        ' never raises to the caller.
        Try
            MainLog.Items.Insert(0, CStr(Now) + " " + text)
            If isError Then
                ErrorLog.Items.Insert(0, CStr(Now) + " " + text)
                If Konfig.Syslog.Checked Then
                    ' File number 99 is opened, appended to and closed again for every error while
                    ' Syslog is checked, so each error adds exactly one line to the event log
                    ' file.
                    FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                    PrintLine(99, CStr(Now) + " " + text)
                    FileClose(99)
                End If
            End If
            ' An alarm turns MAlabel red and copies the text into RecLastMaster, unless MAoff is
            ' set. Without the alarm flag the message is only logged.
            If alarm And Not MAoff Then
                MAlabel.BackColor = Color.Red
                RecLastMaster.Text = text
            End If
        Catch ex As Exception
            FileClose(99)
        End Try
    End Sub

    ''' <summary>
    ''' The key and the IV both come from the same text. SHA-256 gives the 32-byte key and MD5 the
    ''' 16-byte IV, so AESver and AESent always agree as long as UserSchluessel is unchanged. An
    ''' empty UserSchluessel falls back to the built-in constant.
    ''' </summary>
    Private Function AESkey() As System.Security.Cryptography.Aes
        Dim k As String = UserSchluessel
        If k = "" Then k = EigenerSchluessel
        AESkey = System.Security.Cryptography.Aes.Create()
        AESkey.Key = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(k))
        AESkey.IV = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(k))
    End Function

    Public Function AESver(ByVal text As String) As String
        ' Appending "" turns Nothing into an empty string, so a null input is encrypted instead of
        ' throwing.
        Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(text & "")
        Return Convert.ToBase64String(AESkey().CreateEncryptor().TransformFinalBlock(b, 0, b.Length))
    End Function

    Public Function AESent(ByVal text As String) As String
        Try
            ' Empty input, invalid Base64 and a wrong key all return "", so callers cannot tell a
            ' blank value from a failed decryption.
            If text = "" Then Return ""
            Dim b() As Byte = Convert.FromBase64String(text)
            Return System.Text.Encoding.UTF8.GetString(AESkey().CreateDecryptor().TransformFinalBlock(b, 0, b.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    'Test of the capture folder, the store and the backup path
    Public Sub CFstatus()
        Dim ok As Boolean = True
        ' Tag holds the resolved disk prefix: the text as typed, or with "Auto" the first drive
        ' whose root plus CFpath exists. For example, "D:\" with CFpath "pcap" tests "D:\pcap".
        ' Other handlers read Tag later.
        Konfig.NWDisk.Tag = Konfig.NWDisk.Text
        If Konfig.NWDisk.Text = "Auto" Then
            Konfig.NWDisk.Tag = ""
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                If IO.Directory.Exists(d.Name + Konfig.CFpath.Text) Then
                    Konfig.NWDisk.Tag = d.Name
                    Exit For
                End If
            Next
        End If
        ' An empty Tag, meaning Auto found no drive, counts as not found.
        If IO.Directory.Exists(Konfig.NWDisk.Tag + Konfig.CFpath.Text) And Konfig.NWDisk.Tag <> "" Then
            PCAPlamp.BackColor = Color.GreenYellow
        Else
            PCAPlamp.BackColor = Color.Red
            Meldung("PCAP folder not found: " + Konfig.NWDisk.Tag + Konfig.CFpath.Text, True, True)
            ok = False
        End If
        If StoreRoot <> "" AndAlso IO.Directory.Exists(StoreRoot) Then
            Disklamp.BackColor = Color.GreenYellow
        Else
            Disklamp.BackColor = Color.Red
            Meldung("Storage path not found: " + StoreRoot, True, True)
            ok = False
        End If
        ' The backup path is optional. Empty text skips this check and leaves Backuplamp
        ' unchanged.
        If Konfig.CDRStorepath.Text <> "" Then
            If IO.Directory.Exists(Konfig.CDRStorepath.Text) Then
                Backuplamp.BackColor = Color.GreenYellow
            Else
                Backuplamp.BackColor = Color.Red
                Meldung("Backup path not found: " + Konfig.CDRStorepath.Text, True, True)
                ok = False
            End If
        End If
        If ok Then
            Konfig.NWtest.Text = "O.K."
        Else
            Konfig.NWtest.Text = "Error"
        End If
    End Sub

    'Report of a finished call from the reporting server
    Public Sub ReportingT(ByVal key As String)
        ' Cdata(0, 0) works as a success flag. It is reset here and set to 1 only after all five
        ' attributes have been read.
        Cdata(0, 0) = 0
        Try
            Dim wc As New Net.WebClient
            If Konfig.RepUser.Text <> "" Then wc.Credentials = New Net.NetworkCredential(Konfig.RepUser.Text, Konfig.RepPW.Text)
            ' The URL is myRoot, then RepPath, then key. The raw XML is kept in PCAPfiles(2).
            PCAPfiles(2) = wc.DownloadString(myRoot + Konfig.RepPath.Text + key)
            CDRlamp.BackColor = Color.GreenYellow
            Dim doc As New Xml.XmlDocument
            ' With no resolver, external DTDs and entities are not fetched while the report is
            ' parsed.
            doc.XmlResolver = Nothing
            doc.LoadXml(PCAPfiles(2))
            Dim summary As Xml.XmlNode = doc.SelectSingleNode("report/summary")
            ' A missing summary node or attribute throws here, and the general Catch reports it as
            ' a read error.
            Cdata(0, 1) = summary.Attributes("id").Value
            Cdata(1, 1) = summary.Attributes("user").Value
            Cdata(3, 1) = summary.Attributes("number").Value
            Cdata(5, 1) = summary.Attributes("direction").Value
            Cdata(6, 1) = summary.Attributes("duration").Value
            Cdata(0, 0) = 1
        Catch ex As Net.WebException
            ' A WebException that carries a response means the server answered, for example with
            ' 404. The lamp then stays green and nothing is logged; only an unreachable server
            ' turns it red.
            If ex.Response Is Nothing Then
                CDRlamp.BackColor = Color.Red
                Meldung("Reporting not reachable: " + ex.Message, True, False)
            Else
                CDRlamp.BackColor = Color.GreenYellow
            End If
        Catch ex As Exception
            Meldung("Error in reading report " + key, True, False)
        End Try
    End Sub

    'Stored capture from REC to its place, with backup and security info
    Public Sub KonDispatch(ByVal file As String, ByVal key As String)
        Try
            ' InStrRev returns 0 when there is no backslash, so the whole string is used as the
            ' name.
            Dim name As String = Mid(file, InStrRev(file, "\") + 1)
            Dim dest As String = StoreRoot + ActPath + name
            My.Computer.FileSystem.MoveFile(file, dest)
            Dim fi As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(dest)
            ' The Sec fields keep the name, size and times of the stored file for use elsewhere.
            SecFN = name
            SecFL = fi.Length
            SecFW = fi.LastWriteTime
            SecFC = fi.CreationTime
            If Konfig.CDRStorepath.Text <> "" Then DoBackup(dest, name)
            ' The loop runs up to and including AgentCNT, clearing column 6 of every agent row
            ' whose column 4 equals key.
            For i = 0 To AgentCNT
                If Agent(i, 4) = key Then Agent(i, 6) = ""
            Next
        Catch ex As Exception
            Meldung("Error in storing " + file, True, True)
            Disklamp.BackColor = Color.Red
        End Try
    End Sub

    Public Sub DoBackup(ByVal file As String, ByVal name As String)
        Try
            ' An existing backup file is overwritten.
            My.Computer.FileSystem.CopyFile(file, Konfig.CDRStorepath.Text + name, True)
            Backuplamp.BackColor = Color.GreenYellow
        Catch ex As Exception
            Backuplamp.BackColor = Color.Red
            Meldung("Error in backup of " + name, True, True)
        End Try
    End Sub

    'True when more than TCRto minutes have passed since the minute given
    Public Function DeltaMinuten(ByVal minute As Integer) As Boolean
        ' Differences wrap within the hour. Now minute 3 and given minute 58 give -55 + 60 = 5, so
        ' a full hour reads as 0.
        Dim d As Integer = Now.Minute - minute
        If d < 0 Then d = d + 60
        Return d > TCRto
    End Function

    'Ticket files: one whose first line is the user of the call is its ticket
    Public Function TCDateiLesen() As Boolean
        Try
            Dim files = My.Computer.FileSystem.GetFiles(Konfig.NWDisk.Tag + Konfig.TCRPath.Text)
            ' TCF is rebuilt on each call, with one row more than there are files.
            ReDim TCF(files.Count, 1)
            For i = 0 To files.Count - 1
                TCF(i, 0) = files(i)
                TCF(i, 1) = Trim(IO.File.ReadAllLines(files(i))(0))
                ' Only the first matching file is deleted, and files after it are not read.
                If TCF(i, 1) = Cdata(1, 1) Then
                    My.Computer.FileSystem.DeleteFile(files(i))
                    Return True
                End If
            Next
        Catch ex As Exception
            Meldung("Error in reading ticket files", True, False)
        End Try
        Return False
    End Function

    'One line to the external application over TCP
    Public Sub ExternalApplication(ByVal text As String)
        If Not AppEnabled Then Exit Sub
        Try
            ' The connection is kept across calls and reopened only when it is missing or
            ' disconnected.
            If client Is Nothing OrElse Not client.Connected Then
                client = New Net.Sockets.TcpClient(Konfig.AppIPadr.Text, Val(Konfig.AppPort.Text))
                streamw = New IO.StreamWriter(client.GetStream())
            End If
            streamw.WriteLine(text)
            streamw.Flush()
            LedAppLInk.BackColor = Color.GreenYellow
        Catch ex As Exception
            ' Clearing client forces a new connection on the next call.
            client = Nothing
            LedAppLInk.BackColor = Color.Red
            Meldung("Error in link to application " + Konfig.AppIPadr.Text + ":" + Konfig.AppPort.Text, True, False)
        End Try
    End Sub

End Class
