' Scans the capture folder for .pcap files, lists them in ListView1 alongside the pending keys
' held in CString, and then handles every row in one pass. For each row, the key (the name before
' ".pcap") is reported through ReportingT. On the first pass this happens for all captures; on
' later passes only for keys found in the Agent table. When Cdata holds complete record data, the
' capture is copied into StoreRoot REC under a name built from Cdata, handed to KonDispatch, and
' given an encrypted XML companion built by SicherheitsXML; then the source is deleted and the XML
' is moved to ActPath. When a ticket quota is active, captures first pass through the TCA table.
' Captures whose data never completes are stored after a time-out under a placeholder name. The
' steps share the form-level buffers PCAPfiles, Cdata, CDRrec and XMLfe, so their order within a
' row matters.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.DirectoryServices
Imports System.Web.Services
Imports System.Security.Cryptography

Imports System.Threading
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Imports System.Net.Sockets
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Grunddaten

    'Zuordnungstabelle ID/Ticket (nur für Customer Anforderung)



    'API agent in form 1 to form eigeschaften



    'Start Folder monitor and store audio files
    Public Sub PcapCheck()

        Dim NoSmallFiles As Boolean
        Dim i As Integer

        'DIN
        Dim lc As Integer

        Dim PCAPCFPath As String
        Dim di As IO.DirectoryInfo


        Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Dim CDRfound As Boolean

        Dim aFiles As System.IO.FileInfo()
        Dim SortedaFiles As System.Linq.IOrderedEnumerable(Of System.IO.FileInfo)

        Dim s As String
        Dim v As String
        Dim dest As String

        Dim index As Integer 'neue

        Dim NewCDRRec As String


        ' Any exception that reaches the outer Catch ends the whole pass, so later rows wait for
        ' the next call and MyFLC is not set.
        Try
            'if register is not set
            If Konfig.ResPath.Text = "" Then Exit Sub

            ' While LicZuKlein is set, licAlCNT counts calls: calls 1 to 10 proceed, and the 11th
            ' resets the count to 0 and stops with the halt message, so every 11th pass is
            ' skipped.
            If LicZuKlein = True Then

                licAlCNT = licAlCNT + 1
                If licAlCNT > 10 Then
                    licAlCNT = 0

                    SysStatus.Text = "License Alarm - System Halted - Restart to proceed!"
                    Vorsicht.Visible = True
                    RecLastMaster.Text = "License Alarm - System Halted - Restart to proceed!"

                    Exit Sub
                End If
            End If

            ' The list is rebuilt on every pass, and later steps read it by column index: 0 is the
            ' file name or key, 1 is the time, and 2 is the user.
            ListView1.Items.Clear()
            With ListView1
                .Columns.Clear()
                .Items.Clear()
                .View = View.Details
                .Columns.Add("file", 230, HorizontalAlignment.Left)
                .Columns.Add("since", 115, HorizontalAlignment.Left)
                .Columns.Add("user", 70, HorizontalAlignment.Left)
            End With


            ' A non-empty NWDisk.Tag is joined directly to CFpath; otherwise "\\" is prefixed to
            ' ResPath to form the folder path.
            If Konfig.NWDisk.Tag <> "" Then
                PCAPCFPath = Konfig.NWDisk.Tag + Konfig.CFpath.Text
            Else
                PCAPCFPath = "\\" + Konfig.ResPath.Text
            End If

            'Test if folder contains any files
            di = New IO.DirectoryInfo(PCAPCFPath)
            ' This counts every file, not only captures; an empty folder ends the pass before
            ' CString keys are listed or time-outs are checked.
            files = My.Computer.FileSystem.GetFiles(PCAPCFPath)
            If files.Count = 0 Then
                Exit Sub
            End If

            ' Retrieve the files in arbitrary order
            aFiles = di.GetFiles("*.pcap")

            ' Sort the files by creation time
            SortedaFiles = From file In aFiles Order By file.CreationTime

            '  Now use a loop to display the file names and the creation
            '  time.
            For lc = 0 To aFiles.Count - 1

                ' PCAPfiles is reused as the row buffer; each ListViewItem builds its subitems
                ' from the array when it is created, so later writes to the array do not change
                ' rows already added. Rows are added oldest capture first.
                PCAPfiles(0) = SortedaFiles(lc).Name
                PCAPfiles(1) = SortedaFiles(lc).CreationTime.ToString

                PCAPfiles(2) = "" 'user 

                itm = New ListViewItem(PCAPfiles)
                ListView1.Items.Add(itm)

            Next




            ' CString rows 1 to 100 hold a key in column 0, a time in column 1 and a user in
            ' column 2. A key matches a row only when ".pcap" follows it directly, so key "12"
            ' matches "12.pcap" but not "123.pcap".
            For index = 1 To 100
                If CString(index, 0) <> "" Then
                    CDRfound = False

                    For Each Item As ListViewItem In ListView1.Items

                        If Item.Text.StartsWith(CString(index, 0) + ".pcap") Then

                            Item.SubItems.Item(2).Text = CString(index, 2)
                            CDRfound = True
                            Exit For

                        End If
                    Next

                    ' Keys with no capture file are added without ".pcap". The ".pcap" checks
                    ' below then keep them out of reporting, copying and time-out handling.
                    If Not CDRfound Then
                        PCAPfiles(0) = CString(index, 0)

                        PCAPfiles(1) = CString(index, 1)
                        ' Val gives 0 for a non-numeric or zero user, and such users are shown
                        ' blank.
                        If Val(CString(index, 2)) <> 0 Then
                            PCAPfiles(2) = CString(index, 2) 'user 
                        Else
                            PCAPfiles(2) = ""
                        End If

                        itm = New ListViewItem(PCAPfiles)
                        ListView1.Items.Add(itm)

                    End If
                End If
            Next


            ' The loop runs over every row, captures first and then unmatched keys; lc is 1-based,
            ' so the item index is lc - 1.
            For lc = 1 To ListView1.Items.Count
                CDRfound = True
                PCAPfiles(0) = ListView1.Items(lc - 1).SubItems(0).Text
                PCAPfiles(1) = ListView1.Items(lc - 1).SubItems(1).Text

                ' DoEvents lets the form process pending events between rows, so handlers can run
                ' in the middle of the pass.
                System.Windows.Forms.Application.DoEvents()

                ' Because PCAPfiles(2) is cleared here, any XML it holds when SicherheitsXML runs
                ' was written during this row's handling.
                PCAPfiles(2) = ""
                NoSmallFiles = False
                ' This is cleared for every row, so the completeness test below passes only if
                ' something run for this row sets it again.
                Cdata(0, 1) = Nothing


                If InStr(PCAPfiles(0), ".pcap") Then
                    ' The key is cut at the first ".pcap": "123.pcap" gives "123". Key-only rows
                    ' are used as they stand.
                    NewCDRRec = Mid(PCAPfiles(0), 1, InStr(PCAPfiles(0), ".pcap") - 1)
                Else
                    NewCDRRec = PCAPfiles(0)
                End If


                ' MyFLC is False until one full pass has ended. That first pass reports every
                ' capture. Later passes report only captures whose key is in the agent table.
                If MyFLC Then

                    ' AgentCNT is inclusive. Column 4 holds the key. The "!FRST!" message goes out
                    ' once per agent row, because column 6 is then set to "True". The loop stops
                    ' at the first matching row whose column 5 is not "True", and that row becomes
                    ' MyAgpointer.
                    For MyLc = 0 To AgentCNT
                        If NewCDRRec = Agent(MyLc, 4) Then
                            If Agent(MyLc, 6) <> "True" Then
                                ExternalApplication("!FRST!" + Agent(MyLc, 0) + "!" + NewCDRRec + "!" + Agent(MyLc, 1))
                                Agent(MyLc, 6) = "True"
                            End If
                            If Agent(MyLc, 5) <> "True" Then
                                'Findet Agent pointer
                                MyAgpointer = MyLc


                                'record end report sending
                                If InStr(PCAPfiles(0), ".pcap") Then
                                    Call ReportingT(NewCDRRec)
                                End If

                                Exit For

                            End If
                        End If
                    Next


                Else

                    'record end report sending
                    If InStr(PCAPfiles(0), ".pcap") Then
                        Call ReportingT(NewCDRRec)
                    End If


                End If


                ' Only rows backed by a capture file go further; key-only rows end here on every
                ' pass.
                If InStr(PCAPfiles(0), ".pcap") Then

                    s = PCAPCFPath + "/" + PCAPfiles(0)

                    ' VB compares a String to Nothing as if it were "", so an empty Cdata(0,1)
                    ' also fails this test. Val of non-numeric text is 0.
                    If Val(Cdata(0, 0)) > 0 And Cdata(0, 1) <> Nothing Then 'is record call in cdr and complete 


                        ' If the file has disappeared, the row does nothing more on this pass, and
                        ' the time-out branch is not reached either.
                        If My.Computer.FileSystem.FileExists(s) Then

                            ' The limit is 1000 bytes. When a file is under it and the option is
                            ' off, the flag stays False.
                            If My.Computer.FileSystem.GetFileInfo(s).Length < 1000 Then

                                If Konfig.NoSmallFiles.Checked = True Then
                                    NoSmallFiles = True
                                End If
                            Else
                                NoSmallFiles = False
                            End If

                            CDRrec = ""
                            ' The stamp uses the 24-hour creation time as year_month_day_HHmm, so
                            ' a file created at 9:05 gets "_0905". The final name is
                            ' stamp_Cdata(1,1).Cdata(5,1).Cdata(3,1)_Cdata(6,1)_originalname.
                            v = My.Computer.FileSystem.GetFileInfo(s).CreationTime.Year.ToString("0000") + "_" + My.Computer.FileSystem.GetFileInfo(s).CreationTime.Month.ToString("00") + "_" + My.Computer.FileSystem.GetFileInfo(s).CreationTime.Day.ToString("00")
                            v = v + "_" + My.Computer.FileSystem.GetFileInfo(s).CreationTime.Hour.ToString("00") + My.Computer.FileSystem.GetFileInfo(s).CreationTime.Minute.ToString("00")
                            ' The original capture name stays at the end, so ".pcap" remains in
                            ' CDRrec for the InStr calls that name the XML file.
                            CDRrec = v + "_" + Cdata(1, 1) + "." + Cdata(5, 1) + "." + Cdata(3, 1) + "_" + Cdata(6, 1) + "_" + PCAPfiles(0)

                            'end record end report sending


                            'this part is only for customers with limited ticket availability...!!!!
                            If TCRec = True Then

                                ' In quota mode a capture is held back unless a ticket is granted
                                ' below; with TCRec off, CDRfound keeps the True set at the start
                                ' of the row.
                                CDRfound = False

                                Try

                                    ' A capture whose Cdata(3,1) equals XMLNumber is deleted
                                    ' without being stored, and with CDRfound False nothing
                                    ' further happens to it.
                                    If Cdata(3, 1) = XMLNumber Then

                                        My.Computer.FileSystem.DeleteFile(s) 'delete saved files
                                        GoTo skiptikket

                                    End If

                                    CDRrec = v + "_" + Cdata(1, 1) + "." + Cdata(5, 1) + "." + Cdata(3, 1) + "_" + Cdata(6, 1) + "_" + PCAPfiles(0)

                                    'Shift TCA to the past...
                                    Dim x As Integer
                                    Dim y As Boolean
                                    y = True
                                    Dim z As Integer
                                    Dim al As Integer
                                    ' TCA row 0, column 0 holds the highest used index as text.
                                    ' Entry rows hold Cdata(1,1), Cdata(3,1), the stored minute
                                    ' and CDRrec. If rows 1 to highest+1 are all empty, the
                                    ' counter is reset; for example, "3" with rows 1 to 4 empty
                                    ' becomes "0".
                                    al = Val(TCA(0, 0)) + 1
                                    For x = 1 To al
                                        If TCA(x, 0) <> "" Then
                                            y = False
                                            Exit For
                                        End If
                                    Next

                                    If y Then TCA(0, 0) = "0"

                                    ' The scan looks for CDRrec in column 3; z is the matching
                                    ' row, or else the last empty row seen. Example: with counter
                                    ' "2", rows 1 and 2 taken and row 3 empty, al is 3, so a new
                                    ' entry goes to row 3 and the counter becomes "3".
                                    al = Val(TCA(0, 0)) + 1
                                    y = True

                                    For x = 1 To al
                                        If TCA(x, 0) = "" Then
                                            z = x
                                        End If
                                        If TCA(x, 3) = CDRrec Then
                                            y = False
                                            z = x
                                            Exit For
                                        End If
                                    Next

                                    If y = False Then
                                        ' DeltaMinuten gets only the minute of the hour that was
                                        ' stored with the entry, a value from 0 to 59.
                                        If DeltaMinuten(Val(TCA(z, 2))) = True Then
                                            'wenn Delta grösser als zwei min ist, lösche aus TCA
                                            TCA(z, 0) = ""
                                            TCA(z, 1) = ""
                                            TCA(z, 2) = ""
                                            TCA(z, 3) = ""
                                            ' An expired entry discards the capture: its source is
                                            ' deleted, and with CDRfound still False it is never
                                            ' copied.
                                            My.Computer.FileSystem.DeleteFile(s)

                                        Else

                                            'prüfen ob TicketCust vorhanden ist.
                                            If TCDateiLesen() = True Then
                                                'weiter wenn ticket verfügbar
                                                TCA(z, 0) = ""
                                                TCA(z, 1) = ""
                                                TCA(z, 2) = ""
                                                TCA(z, 3) = ""
                                                ' This is the only way quota mode lets a capture
                                                ' through. If TCDateiLesen returns False, the entry
                                                ' and the file stay and are checked again on the
                                                ' next pass.
                                                CDRfound = True

                                            End If

                                        End If

                                    Else

                                        'add to array
                                        TCA(z, 0) = Cdata(1, 1)
                                        ' On first sighting the capture is only recorded together
                                        ' with the current minute, and the file stays in the
                                        ' folder, so the earliest it can be stored is a later
                                        ' pass.
                                        TCA(z, 1) = Cdata(3, 1)
                                        TCA(z, 3) = CDRrec
                                        TCA(z, 2) = Now.Minute.ToString
                                        TCA(0, 0) = z.ToString
                                    End If

                                Catch ex As Exception

                                End Try

                                'Falls es sich um einen customer mit begrentem Ticket kontengent handelt
skiptikket:

                            End If

                            If CDRfound = True Then
                                ' When NoSmallFiles is True, the copy, dispatch and XML steps are
                                ' skipped, but the source deletion below still runs.
                                If Not NoSmallFiles Then
                                    'copy file and rename, move to working folder

                                    Try

                                        Meldung("Try to copy ID " + Cdata(0, 1), False, False)
                                        ' The copy first lands under its original name, and
                                        ' RenameFile then gives it the CDRrec name inside the same
                                        ' REC folder. CopyFile without overwrite throws if that
                                        ' first name already exists there.
                                        dest = StoreRoot + "REC\" + PCAPfiles(0)
                                        SysStatus.Text = "Filecopy..."
                                        System.Windows.Forms.Application.DoEvents()
                                        My.Computer.FileSystem.CopyFile(My.Computer.FileSystem.GetFileInfo(s).FullName, dest)
                                        Meldung("try to rename", False, False)
                                        My.Computer.FileSystem.RenameFile(dest, CDRrec)
                                    Catch ex As Exception
                                        Meldung("Error in rename PCAP files", True, True)
                                        Disklamp.BackColor = Color.Red
                                        RecLastMaster.Text = "Error in rename PCAP files"
                                        ' Skipping the rest of the row leaves the source in place,
                                        ' so it is tried again on the next pass.
                                        Continue For
                                    End Try


                                    KonDispatch(StoreRoot + "REC\" + CDRrec, NewCDRRec)


                                    'then add the security XML
                                    Try

                                        Dim SP As Integer
                                        ' SP is where ".pcap" begins, so Mid keeps the dot:
                                        ' "X.pcap" gives "X." plus "xml", which is "X.xml".
                                        SP = InStr(CDRrec, ".pcap")
                                        If SP > 0 Then

                                            ' SicherheitsXML reads and replaces PCAPfiles(2), so
                                            ' it must run before that value is written below.
                                            SicherheitsXML()


                                            ' File number 77 is closed first in case it is still
                                            ' open. Append creates the file if it is missing and
                                            ' adds one encrypted line each time.
                                            FileClose(77)
                                            FileOpen(77, StoreRoot + "REC\" + Mid(CDRrec, 1, SP) + "xml", OpenMode.Append, OpenAccess.ReadWrite)
                                            PrintLine(77, AESver(PCAPfiles(2)))
                                            FileClose(77)

                                            ' XMLfe is set only after the write succeeds, and the
                                            ' move below takes whatever path it holds.
                                            XMLfe = StoreRoot + "REC\" + Mid(CDRrec, 1, SP) + "xml"


                                        End If

                                    Catch ex As Exception

                                        ' A failure here does not stop the row: the source is
                                        ' still deleted and the move below still runs.
                                        Meldung("Error in Saving XML Data", True, True)
                                        Disklamp.BackColor = Color.Red
                                        RecLastMaster.Text = "Error in Saving XML Data"

                                    End Try

                                End If


                                Try

                                    Meldung("delete file on CF", False, False)
                                    ' The source is deleted after the copy above, or without it
                                    ' when NoSmallFiles skipped it: small files are removed
                                    ' without being stored.
                                    My.Computer.FileSystem.DeleteFile(s)


                                Catch ex As Exception
                                    ' If deletion fails, the capture stays in the folder and shows
                                    ' up again on the next pass.
                                    Meldung("Error in delete PCAP file on CF", True, True)
                                    PCAPlamp.BackColor = Color.Red
                                    RecLastMaster.Text = "Error in delete PCAP file on CF"
                                End Try


                                Try
                                    If NoSmallFiles = False Then
                                        ' The XML is renamed with XMLextension in place of "xml",
                                        ' so "X.pcap" leads to "X." plus XMLextension under
                                        ' ActPath. DoBackup gets both the full path and the bare
                                        ' file name.
                                        My.Computer.FileSystem.MoveFile(XMLfe, StoreRoot + ActPath + Mid(CDRrec, 1, InStr(CDRrec, ".pcap")) + XMLextension)

                                        If Konfig.CDRStorepath.Text <> "" Then
                                            DoBackup(StoreRoot + ActPath + Mid(CDRrec, 1, InStr(CDRrec, ".pcap")) + XMLextension, Mid(CDRrec, 1, InStr(CDRrec, ".pcap")) + XMLextension)
                                        End If

                                    End If

                                Catch ex As Exception
                                    Meldung("Error in copy xml files", True, False)
                                End Try

                            End If

                        End If


                    Else 'Repot missing records:

                        'time out record detection

                        Try
                            System.Windows.Forms.Application.DoEvents()
                            ' The time-out is 121 minutes after the time in column 1. That time is
                            ' either the file's creation time or the CString time, and CDate
                            ' parses it as a date string.
                            If DateDiff(DateInterval.Minute, CDate(PCAPfiles(1)), DateTime.Now) > 121 Then

                                ' Rows land here when their record data is incomplete.
                                ' NoSmallFiles was reset for this row and is set only in the
                                ' complete branch, so the copy below always runs.
                                Meldung("Time out record detected - no ticket after 2 hours", True, False)
                                Try

                                    If Not NoSmallFiles Then

                                        Meldung("Try to copy ID " + Cdata(0, 1), False, False)

                                        ' The current time replaces the creation time, and "U"
                                        ' fills the four Cdata fields, so at 14:07 a capture
                                        ' becomes year_month_day_1407_U.U.U_U_123.pcap. No XML is
                                        ' written for these.
                                        v = Now.Year.ToString("0000") + "_" + Now.Month.ToString("00") + "_" + Now.Day.ToString("00")
                                        v = v + "_" + Now.Hour.ToString("00") + Now.Minute.ToString("00")

                                        dest = StoreRoot + "REC\" + PCAPfiles(0)
                                        System.Windows.Forms.Application.DoEvents()
                                        My.Computer.FileSystem.CopyFile(My.Computer.FileSystem.GetFileInfo(s).FullName, dest)
                                        Meldung("try to rename", False, False)
                                        CDRrec = v + "_U.U.U_U_" + PCAPfiles(0)
                                        My.Computer.FileSystem.RenameFile(dest, CDRrec)

                                    End If

                                Catch ex As Exception

                                    Meldung("Error " + Err.Number.ToString + " in filecopy and rename inside time-out routine", True, False)
                                    ' On failure, the source stays and the time-out fires again on
                                    ' the next pass.
                                    Continue For

                                End Try

                                Try
                                    Meldung("Try Delete Timeout file on CF", False, False)
                                    ' This runs only after the copy above has succeeded.
                                    My.Computer.FileSystem.DeleteFile(s)
                                Catch ex As Exception
                                    Meldung("Error in delete PCAP file after timeout on CF", True, True)
                                End Try

                                If Not NoSmallFiles Then
                                    KonDispatch(StoreRoot + "REC\" + CDRrec, NewCDRRec)

                                End If


                                ' The lamp and status text mark a time-out and stay as set here.
                                CDRlamp.BackColor = Color.Red
                                RecLastMaster.Text = "Recording time out: record detected but no CDR after 2 hours"

                            End If

                        Catch ex As Exception
                            Meldung("Error " + Err.Number.ToString + " in time-out routine", True, False)
                        End Try

                    End If

                End If

            Next
            ' This is reached only after the full loop; early exits (empty folder, license halt,
            ' outer errors) leave MyFLC as it was, so the next pass still reports every capture.
            MyFLC = True

            ' The warning is raised after the pass has run, whereas the halt above only stops
            ' every 11th pass.
            If LicZuKlein = True Then
                Licalarm.Visible = True
                Meldung("WARNING: To many user for the loaded License!", True, False)
                Setuplamp.BackColor = Color.Red
                Exit Sub
            End If


        Catch ex As Exception

            ' Errors with this number end the pass without any status change; all other errors
            ' turn the CDR lamp red.
            If Err.Number <> 57 Then 'net:Use Problem
                Meldung("Error in reading PCAP files", True, False)
                CDRlamp.BackColor = Color.Red
                RecLastMaster.Text = "Error " + Err.Number.ToString + " in reading PCAP files"
            End If

        End Try

    End Sub

    'add security information to the summary of the report
    Private Sub SicherheitsXML()

        ' PCAPfiles(2) is both the input and the output. It must parse as XML with a report root
        ' and a summary child, and on success it is replaced by the extended document.
        Try
            Dim attr As XmlAttribute
            Dim doc As New XmlDocument
            ' With no resolver, parsing does not fetch external DTDs or entities.
            doc.XmlResolver = Nothing
            doc.InnerXml = PCAPfiles(2)
            Dim node As XmlNode
            ' If report/summary is absent, summary is Nothing and the first AppendChild throws;
            ' PCAPfiles(2) then stays unchanged, and PcapCheck writes it without these elements.
            Dim summary As XmlNode = doc.SelectSingleNode("report/summary")

            ' Seven elements are appended at the end of summary in a fixed order: SecFN, SecFL,
            ' SecFW, SecFC, Note, Build, Ext1. Each carries one attribute with its own name, as in
            ' <SecFN SecFN="..."/>.
            node = doc.CreateNode(XmlNodeType.Element, "SecFN", "")
            attr = doc.CreateAttribute("SecFN")
            attr.Value = SecFN
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            node = doc.CreateNode(XmlNodeType.Element, "SecFL", "")
            attr = doc.CreateAttribute("SecFL")
            attr.Value = CStr(SecFL)
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            node = doc.CreateNode(XmlNodeType.Element, "SecFW", "")
            attr = doc.CreateAttribute("SecFW")
            attr.Value = CStr(SecFW)
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            node = doc.CreateNode(XmlNodeType.Element, "SecFC", "")
            attr = doc.CreateAttribute("SecFC")
            attr.Value = CStr(SecFC)
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            ' Note and Ext1 are written with empty values.
            node = doc.CreateNode(XmlNodeType.Element, "Note", "")
            attr = doc.CreateAttribute("Note")
            attr.Value = ""
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            node = doc.CreateNode(XmlNodeType.Element, "Build", "")
            attr = doc.CreateAttribute("Build")
            attr.Value = Build
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            node = doc.CreateNode(XmlNodeType.Element, "Ext1", "")
            attr = doc.CreateAttribute("Ext1")
            attr.Value = ""
            node.Attributes.Append(attr)
            summary.AppendChild(node)

            ' InnerXml serializes the whole document, root included, back into the shared buffer.
            PCAPfiles(2) = doc.InnerXml

        Catch ex As Exception

            ' Inside a VB Catch, Err is filled from the exception, so a failure normally gets
            ' logged. The relative file name places the log in the process's current directory.
            If Err.Number <> 0 Then
                FileOpen(99, "iRecorder_Event_Log.txt", OpenMode.Append, OpenAccess.ReadWrite)
                PrintLine(99, CStr(Now) + " Warning:" + Str(Err.Number) + " <error in adding Security Info")
                FileClose(99)
            End If

        End Try

    End Sub

End Class
