' Keeps a set of read-only URL preview boxes in step with the fields they are built from,
' rebuilding a preview whenever one of its inputs or scheme checkboxes changes. The CDR,
' resource/TCR and Rep previews each follow one rule: a non-empty store-path override is joined
' directly to the sub-path, otherwise an http or https address is built from the host text and the
' sub-path, with a trailing slash added. The scheme flags CDRHts and Hts are class-level strings
' read by every rebuild, so a rebuild uses whatever value they last held. The rest of the form
' fills "Auto" placeholders, picks a local store folder, positions itself over Form1 and hides
' itself on exit.
Partial Public Class Konfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CDRHts is assigned only in this handler, also while CDRREStorePath is set. The other CDR
    ''' handlers reuse whatever value it last held.
    ''' </summary>
    Private Sub CDRHTTPS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDRHTTPS.CheckedChanged
        If CDRHTTPS.Checked Then
            CDRHts = "s"
        Else
            CDRHts = ""
        End If
        ' The flag is set before the preview is rebuilt so the rebuild sees the new scheme; while
        ' an override is present the checkbox changes nothing visible until the override is
        ' cleared.
        If CDRREStorePath.Text <> "" Then
            CDRPath.Text = CDRREStorePath.Text + CFCDR.Text
        Else
            CDRPath.Text = "http" + CDRHts + "://" + CDRIPAddr.Text + "/" + CFCDR.Text
            ' The trailing slash is added only in the built branch; an override-based path is kept
            ' exactly as typed.
            If CDRPath.Text <> "" AndAlso Mid(CDRPath.Text, Len(CDRPath.Text), 1) <> "/" Then
                CDRPath.Text = CDRPath.Text & "/"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both ResPath and RESTCRPath fall back to IPAddr, so a host change must refresh both
    ''' previews.
    ''' </summary>
    Private Sub IPAddr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPAddr.TextChanged
        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ' ResPath joins IPAddr and CFpath with no scheme and no separator, unlike RESTCRPath;
            ' "srv" and "/res" give "srv/res", then "srv/res/".
            ResPath.Text = IPAddr.Text + CFpath.Text
            If ResPath.Text <> "" AndAlso Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then
                ResPath.Text = ResPath.Text & "/"
            End If
        End If
        If REStorePath.Text <> "" Then
            RESTCRPath.Text = REStorePath.Text + TCRPath.Text
        Else
            ' Hts is read as it currently stands; nothing in these handlers assigns it.
            RESTCRPath.Text = "http" + Hts + "://" + IPAddr.Text + "/" + TCRPath.Text
            If RESTCRPath.Text <> "" AndAlso Mid(RESTCRPath.Text, Len(RESTCRPath.Text), 1) <> "/" Then
                RESTCRPath.Text = RESTCRPath.Text & "/"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the CDRHTTPS handler, repeated so a host edit refreshes CDRPath at once.
    ''' </summary>
    Private Sub CDRIPAddr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDRIPAddr.TextChanged
        If CDRREStorePath.Text <> "" Then
            CDRPath.Text = CDRREStorePath.Text + CFCDR.Text
        Else
            CDRPath.Text = "http" + CDRHts + "://" + CDRIPAddr.Text + "/" + CFCDR.Text
            If CDRPath.Text <> "" AndAlso Mid(CDRPath.Text, Len(CDRPath.Text), 1) <> "/" Then
                CDRPath.Text = CDRPath.Text & "/"
            End If
        End If
    End Sub

    Private Sub CFCDR_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFCDR.TextChanged
        If CDRREStorePath.Text <> "" Then
            CDRPath.Text = CDRREStorePath.Text + CFCDR.Text
        Else
            CDRPath.Text = "http" + CDRHts + "://" + CDRIPAddr.Text + "/" + CFCDR.Text
            If CDRPath.Text <> "" AndAlso Mid(CDRPath.Text, Len(CDRPath.Text), 1) <> "/" Then
                CDRPath.Text = CDRPath.Text & "/"
            End If
        End If
    End Sub

    ''' <summary>
    ''' RESTCRPath does not use CFpath, but it is rebuilt here as well, giving the same result as
    ''' the IPAddr handler.
    ''' </summary>
    Private Sub CFpath_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CFpath.TextChanged
        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ResPath.Text = IPAddr.Text + CFpath.Text
            If ResPath.Text <> "" AndAlso Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then
                ResPath.Text = ResPath.Text & "/"
            End If
        End If
        If REStorePath.Text <> "" Then
            RESTCRPath.Text = REStorePath.Text + TCRPath.Text
        Else
            RESTCRPath.Text = "http" + Hts + "://" + IPAddr.Text + "/" + TCRPath.Text
            If RESTCRPath.Text <> "" AndAlso Mid(RESTCRPath.Text, Len(RESTCRPath.Text), 1) <> "/" Then
                RESTCRPath.Text = RESTCRPath.Text & "/"
            End If
        End If
    End Sub

    Private Sub AutoDetect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDetect.CheckedChanged
        ' Unchecking clears the disk field rather than restoring an earlier value.
        If AutoDetect.Checked Then
            NWDisk.Text = "Auto"
        Else
            NWDisk.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clearing the override drops both previews back to the IPAddr-based forms, including the
    ''' added trailing slash.
    ''' </summary>
    Private Sub REStorePath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles REStorePath.TextChanged
        If REStorePath.Text <> "" Then
            ResPath.Text = REStorePath.Text + CFpath.Text
        Else
            ResPath.Text = IPAddr.Text + CFpath.Text
            If ResPath.Text <> "" AndAlso Mid(ResPath.Text, Len(ResPath.Text), 1) <> "/" Then
                ResPath.Text = ResPath.Text & "/"
            End If
        End If
        If REStorePath.Text <> "" Then
            RESTCRPath.Text = REStorePath.Text + TCRPath.Text
        Else
            RESTCRPath.Text = "http" + Hts + "://" + IPAddr.Text + "/" + TCRPath.Text

            If RESTCRPath.Text <> "" AndAlso Mid(RESTCRPath.Text, Len(RESTCRPath.Text), 1) <> "/" Then
                RESTCRPath.Text = RESTCRPath.Text & "/"
            End If
        End If
    End Sub

    Private Sub CDRAutoDetect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDRAutoDetect.CheckedChanged
        If CDRAutoDetect.Checked Then
            CDRNWDisk.Text = "Auto"
        Else
            CDRNWDisk.Text = ""
        End If
    End Sub

    Private Sub CDRSetStorePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDRSetStorePath.Click
        ' Only an OK result changes CDRStorepath; a cancel leaves the previous folder in place.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()

        If result = DialogResult.OK Then
            CDRStorepath.Text = FolderBrowserDialog1.SelectedPath
            ' Windows folders get a trailing backslash: "C:\Data" becomes "C:\Data\", while a root
            ' such as "C:\" is left as is.
            If Mid(CDRStorepath.Text, Len(CDRStorepath.Text), 1) <> "\" Then
                CDRStorepath.Text = CDRStorepath.Text & "\"
            End If
        End If
    End Sub

    Private Sub CDRREStorePath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDRREStorePath.TextChanged
        If CDRREStorePath.Text <> "" Then
            CDRPath.Text = CDRREStorePath.Text + CFCDR.Text
        Else
            CDRPath.Text = "http" + CDRHts + "://" + CDRIPAddr.Text + "/" + CFCDR.Text
            If CDRPath.Text <> "" AndAlso Mid(CDRPath.Text, Len(CDRPath.Text), 1) <> "/" Then
                CDRPath.Text = CDRPath.Text & "/"
            End If
        End If
    End Sub

    Private Sub Konfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening the form at Form1's location places it over the main window.
        Location = My.Forms.Form1.Location
    End Sub

    Private Sub ExitNoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNoSave.Click
        ' Hide keeps this form instance and its unsaved field values in memory; RestartMode runs
        ' after it is hidden.
        Me.Hide()
        RestartMode()
    End Sub

    Private Sub RepIPadr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepIPadr.TextChanged
        RepPres()
    End Sub

    Private Sub RepPres()
        ' Shared by the RepIPadr, RepHttps and RepPath handlers so all three produce the same
        ' preview.
        If RepHttps.Checked Then
            RepRes.Text = "https://"

        Else
            RepRes.Text = "http://"

        End If
        RepRes.Text = RepRes.Text + RepIPadr.Text + RepPath.Text
    End Sub

    Private Sub RepHttps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepHttps.CheckedChanged
        RepPres()
    End Sub

    Private Sub RepPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepPath.TextChanged
        RepPres()
    End Sub

    Private Sub Setup_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Help.Click
        ' Any failure to open the help page is silently ignored, so the click then does nothing.
        On Error Resume Next
        Process.Start("http://wiki.recorder-vendor.example/index.php?title=Reference10:Voice_Recorder/Setup#Recorder_Setup")
    End Sub

    Private Sub TCRPath_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TCRPath.TextChanged
        ' TCRPath feeds only RESTCRPath, so ResPath is not refreshed by this handler.
        If REStorePath.Text <> "" Then
            RESTCRPath.Text = REStorePath.Text + TCRPath.Text
        Else
            RESTCRPath.Text = "http" + Hts + "://" + IPAddr.Text + "/" + TCRPath.Text
            If RESTCRPath.Text <> "" AndAlso Mid(RESTCRPath.Text, Len(RESTCRPath.Text), 1) <> "/" Then
                RESTCRPath.Text = RESTCRPath.Text & "/"
            End If
        End If
    End Sub
End Class
