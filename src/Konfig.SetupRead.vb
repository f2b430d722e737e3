' Loads the settings file iRecorder_Setup.xml into the setup form's controls and into shared
' fields on Form1, then derives runtime values from them: the keep-alive floor, the reporting URL
' root, the app-link state and the recording-mode LEDs. Every attribute value passes through
' Form1.AESent before it is used. Attributes are matched first by element (General, Recorder,
' Reporting, PBX) and then by attribute name. The remaining handlers save the settings behind a
' player-password check, list files found in network folders, pick a storage folder and create its
' TMP and REC subfolders, and rebuild a resource path when the HTTPS box changes. RestartMode
' re-arms Form1's synch timer after a successful read, after a failed read, and after a refused
' save.
Imports System.IO
Imports System.Xml

Partial Public Class Konfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the XML forward-only. Only Element nodes are examined, and for the four known element
    ''' names each attribute is visited in turn with MoveToNextAttribute. Unknown elements and
    ''' attribute names are ignored, so their order in the file does not matter. If an attribute
    ''' appears more than once, the last value read wins. An attribute missing from the file leaves
    ''' its control with whatever it held before.
    ''' </summary>
    Sub setup_lesen()
        Dim r As XmlReader
        Try

            ' Cleared first so that a failed read leaves it empty. It is filled from DecKey only
            ' at the end of the successful path.
            Form1.UserSchluessel = ""
            Form1.Meldung("reading setup", False, False)
            ' A relative file name, resolved against the process's current directory. A missing or
            ' malformed file raises an exception that lands in the Catch block.
            r = New XmlTextReader("iRecorder_Setup.xml")
            With r
                ' Read returns False at the end of the document, which ends the loop.
                While .Read
                    If .NodeType = XmlNodeType.Element Then
                        Select Case .Name
                            Case "General"
                                'Jetzt sammeln wir die Attributwerte
                                If .AttributeCount > 0 Then
                                    While .MoveToNextAttribute
                                        Select Case .Name
                                            Case "InTask"
                                                ' Flags are stored as the text ON. Any other result,
                                                ' including an empty one, unchecks the box.
                                                If Form1.AESent(.Value) = "ON" Then
                                                    InTask.Checked = True
                                                Else InTask.Checked = False
                                                End If

                                            Case "Password"
                                                Password.Text = Form1.AESent(.Value)

                                            Case "PlayerPort"
                                                PlayerPort.Text = Form1.AESent(.Value)
                                                ' Val takes the leading numeric part of the text:
                                                ' "8080" gives 8080, while "abc" or an empty box
                                                ' gives 0.
                                                Form1.IPport = Val(PlayerPort.Text)

                                            Case "DecKey"
                                                DecKey.Text = Form1.AESent(.Value)

                                            Case "NoSmallFiles"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    NoSmallFiles.Checked = True
                                                Else NoSmallFiles.Checked = False
                                                End If
                                        End Select
                                    End While
                                End If
                            Case "Recorder"
                                'Jetzt sammeln wir die Attributwerte
                                If .AttributeCount > 0 Then
                                    While .MoveToNextAttribute
                                        Select Case .Name
                                            Case "innoLic"
                                                innoLic.Text = Form1.AESent(.Value)
                                            Case "Rname"
                                                Rname.Text = Form1.AESent(.Value)
                                            Case "deLp"
                                                PlayerPW.Text = Form1.AESent(.Value)

                                            Case "OUTDIR"
                                                OUTDIR.Text = Form1.AESent(.Value)
                                            Case "NWdisk"
                                                NWDisk.Text = Form1.AESent(.Value)
                                                ' Only the exact text Auto turns the auto-detect
                                                ' checkbox on. Any other value is kept as an
                                                ' explicit disk entry with auto-detect off.
                                                If NWDisk.Text = "Auto" Then
                                                    AutoDetect.Checked = True

                                                Else
                                                    AutoDetect.Checked = False
                                                End If

                                            Case "CDRNWdisk"
                                                CDRNWDisk.Text = Form1.AESent(.Value)
                                                ' Same rule as NWdisk, applied to the CDR side's
                                                ' disk and checkbox.
                                                If CDRNWDisk.Text = "Auto" Then
                                                    CDRAutoDetect.Checked = True

                                                Else
                                                    CDRAutoDetect.Checked = False
                                                End If

                                            Case "CFPath"
                                                CFpath.Text = Form1.AESent(.Value)
                                            Case "CFCDR"
                                                CFCDR.Text = Form1.AESent(.Value)
                                            Case "IPAddr"
                                                IPAddr.Text = Form1.AESent(.Value)
                                            Case "CDRIPAddr"
                                                CDRIPAddr.Text = Form1.AESent(.Value)
                                            Case "CFuser"
                                                CFuser.Text = Form1.AESent(.Value)
                                            Case "CDRCFuser"
                                                CDRCFuser.Text = Form1.AESent(.Value)
                                            Case "CFpass"
                                                CFpass.Text = Form1.AESent(.Value)
                                            Case "CDRCFpass"
                                                CDRCFpass.Text = Form1.AESent(.Value)

                                            Case "CDRStorepath"
                                                CDRStorepath.Text = Form1.AESent(.Value)
                                            Case "REStorepath"
                                                REStorePath.Text = Form1.AESent(.Value)

                                            Case "CDRREStorepath"
                                                CDRREStorePath.Text = Form1.AESent(.Value)

                                            Case "KeepAlive"
                                                KeepAlive.Text = Form1.AESent(.Value)


                                            Case "HTTPS"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    HTTPS.Checked = True
                                                Else HTTPS.Checked = False
                                                End If
                                            Case "TCRec"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    TCRec.Checked = True
                                                Else TCRec.Checked = False
                                                End If

                                            Case "CDRHTTPS"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    CDRHTTPS.Checked = True
                                                Else CDRHTTPS.Checked = False
                                                End If
                                            Case "StorePath"
                                                Storepath.Text = Form1.AESent(.Value)
                                            Case "Syslog"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    Syslog.Checked = True
                                                Else Syslog.Checked = False
                                                End If
                                            Case "AutoClear"
                                                AutoClear.Text = Form1.AESent(.Value)

                                            Case "TCRPath"
                                                TCRPath.Text = Form1.AESent(.Value)

                                            Case "TCRTimeOut"
                                                TCRTimeOut.Text = Form1.AESent(.Value)
                                                ' Parsed with Val like PlayerPort, so non-numeric
                                                ' text becomes a timeout of 0.
                                                Form1.TCRto = Val(TCRTimeOut.Text)

                                            Case "XMLNumber"
                                                XMLNumber.Text = Form1.AESent(.Value)
                                                ' Copied to Form1 as text, without any numeric
                                                ' parsing.
                                                Form1.XMLNumber = XMLNumber.Text

                                            Case "AgentGRP"
                                                AgentGRP.Text = Form1.AESent(.Value)
                                            Case "AppPort"
                                                AppPort.Text = Form1.AESent(.Value)
                                            Case "AppIPadr"
                                                AppIPadr.Text = Form1.AESent(.Value)
                                            Case "AppLstring"
                                                AppLstring.Text = Form1.AESent(.Value)

                                            ' A value other than ON selects the string-mode radio
                                            ' button instead of unchecking the TCP one.
                                            Case "AppRadioTCP"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    AppRadioTCP.Checked = True
                                                Else AppRadioString.Checked = True
                                                End If
                                        End Select
                                    End While
                                End If

                            Case "Reporting"
                                If .AttributeCount > 0 Then
                                    While .MoveToNextAttribute
                                        Select Case .Name

                                            Case "RepIPadr"
                                                RepIPadr.Text = Form1.AESent(.Value)

                                            Case "RepUser"
                                                RepUser.Text = Form1.AESent(.Value)

                                            Case "RepPW"
                                                RepPW.Text = Form1.AESent(.Value)
                                            Case "RepPath"
                                                RepPath.Text = Form1.AESent(.Value)
                                            Case "REPHTTPS"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    RepHttps.Checked = True
                                                Else RepHttps.Checked = False
                                                End If

                                            Case "SwapIO"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    SwapIO.Checked = True
                                                    ' SwapIO and SwapInternal are mirrored to Form1
                                                    ' here, while reading, not in the derivation step
                                                    ' after the loop.
                                                    Form1.SwapIO = True
                                                Else
                                                    SwapIO.Checked = False
                                                    Form1.SwapIO = False
                                                End If

                                            Case "SwapInternal"
                                                If Form1.AESent(.Value) = "ON" Then
                                                    SwapInternal.Checked = True
                                                    Form1.SwapInternal = True
                                                Else
                                                    SwapInternal.Checked = False
                                                    Form1.SwapInternal = False
                                                End If

                                            Case "TrunkAccess"
                                                TrunkAccess.Text = Form1.AESent(.Value)

                                            Case "emailAccount"
                                                emailAccount.Text = Form1.AESent(.Value)
                                            Case "emailServer"
                                                emailServer.Text = Form1.AESent(.Value)
                                            Case "emailPassword"
                                                emailPassword.Text = Form1.AESent(.Value)
                                            Case "XMLcrypt"

                                        End Select
                                    End While
                                End If
                            Case "PBX"
                                If .AttributeCount > 0 Then
                                    While .MoveToNextAttribute
                                        Select Case .Name

                                            Case "PBXip"
                                                PBXip.Text = Form1.AESent(.Value)

                                            Case "PBXuser"
                                                PBXuser.Text = Form1.AESent(.Value)

                                            Case "PBXpassw"
                                                PBXpassw.Text = Form1.AESent(.Value)
                                            Case "PBXsoap"
                                                PBXsoap.Text = Form1.AESent(.Value)
                                            Case "PBXhttps"

                                                If Form1.AESent(.Value) = "ON" Then
                                                    PBXhttps.Checked = True
                                                Else PBXhttps.Checked = False
                                                End If


                                        End Select
                                    End While

                                End If
                        End Select
                    End If
                End While
                ' Reached only when the whole document has been read. On an exception the reader
                ' is closed in the Catch block instead.
                .Close()
            End With

            ' These two are set on every successful read, whatever the file contains.
            XMLcrypt.Checked = True
            Form1.XMLextension = "xml"
            ' The app link starts disabled with a grey LED. It is enabled and turned green only
            ' when TCP mode is selected and both the address and the port boxes are non-empty.
            Form1.AppEnabled = False
            Form1.LedAppLInk.BackColor = Color.Gray

            If AppRadioTCP.Checked = True And AppIPadr.Text <> "" And AppPort.Text <> "" Then
                Form1.AppEnabled = True
                Form1.LedAppLInk.BackColor = Color.GreenYellow
            End If
            ' The minimum is 4. A value of "2" is raised to 4, an empty box gives Val 0 and is
            ' also raised to 4, and "10" stays 10.
            Form1.KeepAlive = Val(KeepAlive.Text)
            If Form1.KeepAlive < 4 Then
                Form1.KeepAlive = 4
            End If
            Form1.Amt = TrunkAccess.Text
            ' AmLen is the character count of the trunk access text: "0" gives 1, and an empty box
            ' gives 0.
            Form1.AmLen = Len(Form1.Amt)
            Form1.StoreRoot = Storepath.Text
            If Rname.Text <> "" Then
                ' The 62 spaces pad the header text. With an empty recorder name the existing
                ' header is left untouched.
                Form1.RHeader.Text = Space(62) + "VOICE RECORDER - " + Rname.Text
            End If

            ' Both calls run after every control has been filled and before the report root and
            ' the recording mode are derived.
            readPlayerPW()
            RepPres()

            Form1.myRoot = ""
            If RepIPadr.Text <> "" Then
                If RepHttps.Checked = True Then
                    Form1.myRoot = "https://"
                Else
                    Form1.myRoot = "http://"
                End If
                Form1.myRoot = Form1.myRoot & RepIPadr.Text
            End If

            ' The TCR flag sets the mode letter (T or N) and lights exactly one of the two mode
            ' LEDs green, leaving the other grey.
            If TCRec.Checked Then
                Form1.TCRec = True
                Form1.TCRstring = "T"
                Form1.RECSTD.BackColor = Color.Gray
                Form1.RECTCR.BackColor = Color.GreenYellow
            Else
                Form1.TCRec = False
                Form1.TCRstring = "N"
                Form1.RECSTD.BackColor = Color.GreenYellow
                Form1.RECTCR.BackColor = Color.Gray
            End If
            Form1.UserSchluessel = DecKey.Text
            ' Called only on success here. The Catch block makes its own call, so the timer is
            ' armed either way.
            RestartMode()

        Catch ex As Exception
            ' r is Nothing if the failure came before it was assigned, in which case no close is
            ' attempted. Everything derived after the loop is skipped on this path, so Form1 keeps
            ' whatever values were written before the error.
            If r IsNot Nothing Then r.Close()
            Form1.Meldung("Error in rading Setup", False, False)
            RestartMode()
            Exit Sub


        End Try
    End Sub
    ''' <summary>
    ''' Puts Form1 back into its start-up phase: it enables SynchTimer and shows Last20. It is used
    ''' after reading the setup and after a save is refused.
    ''' </summary>
    Sub RestartMode()
        Form1.Meldung("Timer armed", False, False)
        Form1.StartUpFase = True
        Form1.SynchTimer.Enabled = True
        Form1.Last20.Visible = True
    End Sub

    ''' <summary>
    ''' When the PlayerPW box still equals PlPW, the settings are saved and PWTB on Form1 is hidden.
    ''' When it differs and PlPW is empty, the settings are saved without a prompt. Otherwise the
    ''' old password must be typed in first. Every branch ends by resetting HJpointer to 0 and
    ''' setting StartUpFase.
    ''' </summary>
    Private Sub ExitSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitSave.Click
        If PlPW <> PlayerPW.Text Then
            If PlPW = "" Then
                setup_speichern()
                Me.Hide()
            Else
                Dim a As String
                ' InputBox returns an empty string on Cancel. PlPW is known to be non-empty in
                ' this branch, so Cancel always counts as a wrong password.
                a = InputBox("Before changing the Playerpassword you have to enter the old one!", "Password Verify", , Me.Location.X, Me.Location.Y)
                If a <> PlPW Then
                    MsgBox("Wrong Player Password, Setup will noy be saved!", , "Security Warning!")
                    ' The form is hidden without calling setup_speichern, and RestartMode re-arms
                    ' the timer.
                    Me.Hide()
                    RestartMode()

                Else
                    setup_speichern()
                    Me.Hide()
                End If
            End If
        Else
            setup_speichern()
            Form1.PWTB.Visible = False
            Me.Hide()
        End If
        Form1.HJpointer = 0
        Form1.StartUpFase = True
    End Sub
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'Test Button
        ' Checking the connection is left entirely to Form1.CFstatus. This form only triggers it.
        Form1.CFstatus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The folder is NWDisk's Tag, then a forward slash, then the CFpath text. GetFiles
            ' runs before the list is touched, so if it throws (missing folder, no access) the
            ' previous list stays and only pcapErr shows Error.
            Dim NWDiRec As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(NWDisk.Tag + "/" + CFpath.Text)
            Dim fic As IO.FileInfo()

            fic = NWDiRec.GetFiles()
            ' Sorted by extension in descending order, so .txt files come before .pcap. Files
            ' sharing an extension keep the order GetFiles returned them in.
            Dim Liste = From file In fic Order By file.Extension Descending
            ' The binding is removed first because Items cannot be changed while a DataSource is
            ' attached.
            ListBox1.DataSource = Nothing
            ListBox1.Items.Clear()
            ListBox1.DataSource = New List(Of IO.FileInfo)(Liste)
            ListBox1.DisplayMember = "Date"
            pcapErr.Text = "-"
        Catch ex As Exception
            pcapErr.Text = "Error"
            Exit Sub
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Same listing as Button2, but for the CFCDR folder into ListBox2, with errors
            ' reported in CDRerr.
            Dim NWDiRec As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(NWDisk.Tag + "/" + CFCDR.Text)
            Dim fic As IO.FileInfo()

            fic = NWDiRec.GetFiles()
            Dim Liste = From file In fic Order By file.Extension Descending
            ListBox2.DataSource = Nothing
            ListBox2.Items.Clear()
            ListBox2.DataSource = New List(Of IO.FileInfo)(Liste)
            ListBox2.DisplayMember = "Date"
        Catch ex As Exception
            CDRerr.Text = "Error"
            Exit Sub
        End Try
    End Sub
    Private Sub SetStorePath_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStorePath.Click
        ' Any failure below, such as Create being denied, is skipped silently and execution
        ' continues with the next statement.
        On Error Resume Next
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Storepath.Text = FolderBrowserDialog1.SelectedPath
            ' Adds a trailing backslash so the subfolder names concatenate correctly. "D:\Rec"
            ' becomes "D:\Rec\", giving "D:\Rec\TMP", while a drive root such as "D:\" is left as
            ' it is.
            If Mid(Storepath.Text, Len(Storepath.Text), 1) <> "\" Then
                Storepath.Text = Storepath.Text & "\"
            End If
            ' Form1 gets the new root immediately, before the settings are saved.
            Form1.StoreRoot = Storepath.Text
            Dim Rec2 As System.IO.DirectoryInfo
            Rec2 = New System.IO.DirectoryInfo(Storepath.Text & "TMP")
            If Not Rec2.Exists Then
                Rec2.Create()
            End If
            Rec2 = New System.IO.DirectoryInfo(Storepath.Text & "REC")
            If Not Rec2.Exists Then
                Rec2.Create()
            End If
        End If
    End Sub

    Private Sub HTTPS_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTTPS.CheckedChanged
        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text & CFpath.Text
        Else ResPath.Text = IPAddr.Text & CFpath.Text
            If ResPath.Text <> "" Then
                If Mid$(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then
                    ResPath.Text = ResPath.Text & "/"
                End If
            End If
        End If
    End Sub

End Class
