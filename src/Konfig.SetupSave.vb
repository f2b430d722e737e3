' Saves the settings form to an XML file in the working directory, reads it back, and keeps a
' separate player-password file under the store path. setup_speichern writes iRecorder_Setup.xml
' in four sections: General, Recorder, Reporting and PBX. Every attribute value, including
' checkbox states written as "ON" or "OFF", is passed through Form1.AESver before it is written.
' After writing, it calls WriteplayerPW to create SPlayer.xml under the TMP folder, then
' setup_lesen to load the saved values back. readPlayerPW reads that SPlayer.xml into PlPW through
' Form1.AESent, so both player methods depend on the same Storepath.Text.
Imports System
Imports System.Xml
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.IO.Ports
Imports System.Net.Sockets
Partial Public Class Konfig
    Inherits System.Windows.Forms.Form

''' <summary>
''' Writes the whole setup, then the player file, then re-reads the setup, in that order. Any
''' exception stops the remaining steps, so setup_lesen does not run after a failed write.
''' </summary>
Public Sub setup_speichern()
        Try
            ' Form1.UserSchluessel is cleared before the save starts, and this happens even if the
            ' save later fails.
            Form1.UserSchluessel = ""
        ' An empty RESTCRPath is left alone. Otherwise the slash check only looks at RESTCRPath,
        ' but when it fails a slash is added to both RESTCRPath and TCRPath. For example, "rec"
        ' becomes "rec/".
        If Not RESTCRPath.Text = "" Then
            If Strings.Mid(RESTCRPath.Text, Len(RESTCRPath.Text), 1) <> "/" Then
                RESTCRPath.Text = RESTCRPath.Text & "/"
                TCRPath.Text = TCRPath.Text & "/"
            End If
        End If
        Form1.Meldung("save setup", False, False)
        Dim writer As XmlTextWriter
        ' The file name has no folder, so it is created in the process's current directory. It is
        ' written as UTF-16 through UnicodeEncoding, and any existing file is overwritten.
        writer = New XmlTextWriter("iRecorder_Setup.xml", New System.Text.UnicodeEncoding())
        With writer
            .Formatting = Formatting.Indented
            .Indentation = 4
            .WriteStartDocument()
            .WriteStartElement("Setup")

            .WriteStartElement("General")
            ' Each checkbox is saved as the string "ON" or "OFF" passed through AESver, so the
            ' reading side has to compare values after AESent, not raw text.
            If InTask.Checked = True Then
                .WriteAttributeString("InTask", Form1.AESver("ON"))
            Else
                .WriteAttributeString("InTask", Form1.AESver("OFF"))
            End If
            .WriteAttributeString("Password", Form1.AESver(Password.Text))
            .WriteAttributeString("PlayerPort", Form1.AESver(PlayerPort.Text))
            .WriteAttributeString("DecKey", Form1.AESver(DecKey.Text))
            If NoSmallFiles.Checked = True Then
                .WriteAttributeString("NoSmallFiles", Form1.AESver("ON"))
            Else
                .WriteAttributeString("NoSmallFiles", Form1.AESver("OFF"))
            End If
            .WriteEndElement()

            .WriteStartElement("Recorder")
            .WriteAttributeString("innoLic", Form1.AESver(innoLic.Text))
            .WriteAttributeString("Rname", Form1.AESver(Rname.Text))
            ' The attribute name deLp holds the PlayerPW field. The same value is also written to
            ' SPlayer.xml by WriteplayerPW.
            .WriteAttributeString("deLp", Form1.AESver(PlayerPW.Text))
            .WriteAttributeString("OUTDIR", Form1.AESver(OUTDIR.Text))
            .WriteAttributeString("NWdisk", Form1.AESver(NWDisk.Text))
            .WriteAttributeString("CDRNWdisk", Form1.AESver(CDRNWDisk.Text))
            .WriteAttributeString("CFPath", Form1.AESver(CFpath.Text))
            .WriteAttributeString("CFCDR", Form1.AESver(CFCDR.Text))
            .WriteAttributeString("IPAddr", Form1.AESver(IPAddr.Text))
            .WriteAttributeString("CDRIPAddr", Form1.AESver(CDRIPAddr.Text))
            .WriteAttributeString("CFuser", Form1.AESver(CFuser.Text))
            .WriteAttributeString("CDRCFuser", Form1.AESver(CDRCFuser.Text))
            .WriteAttributeString("CFpass", Form1.AESver(CFpass.Text))
            .WriteAttributeString("CDRCFpass", Form1.AESver(CDRCFpass.Text))
            .WriteAttributeString("CDRStorepath", Form1.AESver(CDRStorepath.Text))
            .WriteAttributeString("REStorepath", Form1.AESver(REStorePath.Text))
            .WriteAttributeString("CDRREStorepath", Form1.AESver(CDRREStorePath.Text))
            .WriteAttributeString("KeepAlive", Form1.AESver(KeepAlive.Text))
            If HTTPS.Checked = True Then
                .WriteAttributeString("HTTPS", Form1.AESver("ON"))
            Else
                .WriteAttributeString("HTTPS", Form1.AESver("OFF"))
            End If
            If TCRec.Checked = True Then
                .WriteAttributeString("TCRec", Form1.AESver("ON"))
            Else
                .WriteAttributeString("TCRec", Form1.AESver("OFF"))
            End If
            .WriteAttributeString("TCRPath", Form1.AESver(TCRPath.Text))
            .WriteAttributeString("TCRTimeOut", Form1.AESver(TCRTimeOut.Text))
            .WriteAttributeString("XMLNumber", Form1.AESver(XMLNumber.Text))
            If CDRHTTPS.Checked = True Then
                .WriteAttributeString("CDRHTTPS", Form1.AESver("ON"))
            Else
                .WriteAttributeString("CDRHTTPS", Form1.AESver("OFF"))
            End If
            .WriteAttributeString("StorePath", Form1.AESver(Storepath.Text))
            If Syslog.Checked = True Then
                .WriteAttributeString("Syslog", Form1.AESver("ON"))
            Else
                .WriteAttributeString("Syslog", Form1.AESver("OFF"))
            End If
            .WriteAttributeString("AutoClear", Form1.AESver(AutoClear.Text))
            .WriteAttributeString("AgentGRP", Form1.AESver(AgentGRP.Text))
            .WriteAttributeString("AppPort", Form1.AESver(AppPort.Text))
            .WriteAttributeString("AppIPadr", Form1.AESver(AppIPadr.Text))
            .WriteAttributeString("AppLstring", Form1.AESver(AppLstring.Text))
            If AppRadioTCP.Checked = True Then
                .WriteAttributeString("AppRadioTCP", Form1.AESver("ON"))
            Else
                .WriteAttributeString("AppRadioTCP", Form1.AESver("OFF"))
            End If
            .WriteEndElement()

            .WriteStartElement("Reporting")
            .WriteAttributeString("RepIPadr", Form1.AESver(RepIPadr.Text))
            .WriteAttributeString("RepUser", Form1.AESver(RepUser.Text))
            .WriteAttributeString("RepPW", Form1.AESver(RepPW.Text))
            .WriteAttributeString("RepPath", Form1.AESver(RepPath.Text))
            If RepHttps.Checked = True Then
                .WriteAttributeString("REPHTTPS", Form1.AESver("ON"))
            Else
                .WriteAttributeString("REPHTTPS", Form1.AESver("OFF"))
            End If
            If SwapIO.Checked = True Then
                .WriteAttributeString("SwapIO", Form1.AESver("ON"))
            Else
                .WriteAttributeString("SwapIO", Form1.AESver("OFF"))
            End If
            If SwapInternal.Checked = True Then
                .WriteAttributeString("SwapInternal", Form1.AESver("ON"))
            Else
                .WriteAttributeString("SwapInternal", Form1.AESver("OFF"))
            End If
            .WriteAttributeString("TrunkAccess", Form1.AESver(TrunkAccess.Text))
            .WriteAttributeString("emailAccount", Form1.AESver(emailAccount.Text))
            .WriteAttributeString("emailServer", Form1.AESver(emailServer.Text))
            .WriteAttributeString("emailPassword", Form1.AESver(emailPassword.Text))
            If XMLcrypt.Checked = True Then
                .WriteAttributeString("XMLcrypt", Form1.AESver("ON"))
            Else
                .WriteAttributeString("XMLcrypt", Form1.AESver("OFF"))
            End If
            .WriteEndElement()

            .WriteStartElement("PBX")
            .WriteAttributeString("PBXip", Form1.AESver(PBXip.Text))
            .WriteAttributeString("PBXuser", Form1.AESver(PBXuser.Text))
            .WriteAttributeString("PBXpassw", Form1.AESver(PBXpassw.Text))
            .WriteAttributeString("PBXsoap", Form1.AESver(PBXsoap.Text))
            If PBXhttps.Checked = True Then
                .WriteAttributeString("PBXhttps", Form1.AESver("ON"))
            Else
                .WriteAttributeString("PBXhttps", Form1.AESver("OFF"))
            End If
            .WriteEndElement()


            ' The Setup root element is never explicitly ended. XmlTextWriter.Close closes any
            ' open elements before it closes the file.
            .Close()
        End With

        ' The player file is written only after the setup file is closed. Errors inside it are
        ' swallowed by its own On Error Resume Next, so they never reach this Catch.
        WriteplayerPW()

        ' Reloading right after saving brings the form and shared state back in line with what is
        ' now on disk.
        setup_lesen()
        Catch ex As Exception
            ' Only a nonzero Err.Number is logged. The entry goes to iRecorder_Event_Log.txt in
            ' the current directory, using file number 99, and the file is closed straight after.
            If Err.Number <> 0 Then
                FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                PrintLine(99, Now & " Warning:" & Str(Err.Number) & " <error in Saving Setup")
                FileClose(99)
            End If
        End Try
End Sub

''' <summary>
''' Stores the PlayerPW field in its own small XML file so that readPlayerPW can retrieve it from
''' the store path.
''' </summary>
Private Sub WriteplayerPW()
    ' Any failure, such as a bad path or a denied create, is skipped and the next statement runs,
    ' so the caller never learns whether the file was written.
    On Error Resume Next
    Dim PlayerDir As DirectoryInfo
    ' "TMP" is appended with no separator, so Storepath.Text needs a trailing backslash for this
    ' to be a subfolder. For example, "D:\store\" gives "D:\store\TMP", while "D:\store" gives
    ' "D:\storeTMP".
    PlayerDir = New DirectoryInfo(Storepath.Text & "TMP")
    If Not PlayerDir.Exists Then
        PlayerDir.Create()
    End If
    Dim writer As XmlTextWriter
    writer = New XmlTextWriter(PlayerDir.FullName & "\SPlayer.xml", New System.Text.UnicodeEncoding())
    With writer
        .Formatting = Formatting.Indented
        .Indentation = 4
        .WriteStartDocument()
        .WriteStartElement("Player")
        .WriteStartElement("S")
        ' The password is stored in attribute S2 of element S, which is the exact pair
        ' readPlayerPW looks for.
        .WriteAttributeString("S2", Form1.AESver(PlayerPW.Text))
        .WriteEndElement()
        .Close()
    End With
End Sub
''' <summary>
''' Loads the player password into PlPW using the same folder rule as WriteplayerPW.
''' </summary>
Public Sub readPlayerPW()
    Try
        ' PlPW is reset first, so it stays empty when the folder is missing, when the file has no
        ' S2 attribute, or when reading fails.
        PlPW = ""
        Dim PlayerDir As DirectoryInfo = New DirectoryInfo(Storepath.Text & "TMP")
        ' A missing TMP folder counts as having no password and exits quietly. A folder that
        ' exists but lacks SPlayer.xml throws on Read and ends up in the Catch instead.
        If Not PlayerDir.Exists Then
            Exit Sub
        End If
        Dim reader As XmlTextReader = New System.Xml.XmlTextReader(PlayerDir.FullName & "\SPlayer.xml")
        With reader
            While .Read
                If .NodeType = Xml.XmlNodeType.Element Then
                    Select Case .Name
                        Case "S"
                            If .AttributeCount > 0 Then
                                ' Walks every attribute of an S element. If the file holds several
                                ' S elements, the last S2 read is the one that stays in PlPW.
                                While .MoveToNextAttribute
                                    Select Case .Name
                                        Case "S2"
                                            PlPW = Form1.AESent(.Value)
                                    End Select
                                End While
                            End If
                    End Select
                End If
            End While
            .Close()
        End With
    Catch ex As Exception
        ' A read failure only produces a message. PlPW keeps its empty value, or whatever value
        ' was set before the error.
        Form1.Meldung("Error in rading Player Password", False, False)
    End Try

    End Sub
End Class
