' Extends the generated pbx web-service client to run a continuous poll loop for a form.
' startPolling counts the poll in the form's pollActive and calls PollAsync with the form's
' pbxSession. The PollCompleted handler marshals the result onto the form's thread, where
' callPollResult updates Form1's Agent and CString tables from the reported calls. callPollResult
' then calls startPolling, so each completed poll issues the next.
Imports cyraRio.pbx_wsdl

Public Class myPBX
    Inherits pbx
    ''' <summary>
    ''' Signature matches callPollResult so that Form1.Invoke can pass the form and the event args
    ''' to it.
    ''' </summary>
    Delegate Sub PollResultCallback(ByRef f As Form1, ByRef e As PollCompletedEventArgs)
    ''' <summary>
    ''' Form supplying pbxSession, pollActive and the Invoke target thread.
    ''' </summary>
    Dim form As Form1

    Sub New(ByRef form As Form1)
        Try
            Me.form = form
        Catch ex As Exception
        End Try
    End Sub

    Public Sub startPolling()
        Try
            ' Incremented before the call so the Catch branch can undo it if PollAsync throws.
            form.pollActive += 1
            Me.PollAsync(form.pbxSession)
        Catch ex As Exception
            MsgBox("start poll failed: " + ex.Message + " / " + Convert.ToString(ex.InnerException))
            form.pollActive -= 1
        End Try
    End Sub

    Private Sub pollCB(ByVal sender As Object, ByVal e As PollCompletedEventArgs) Handles MyBase.PollCompleted
        Try
            Dim d As New PollResultCallback(AddressOf callPollResult)
            ' Invoke runs callPollResult synchronously, and that calls startPolling, so pollActive
            ' goes from 1 to 2 and this line returns it to 1 while the next poll is outstanding.
            Me.form.Invoke(d, form, e)
            form.pollActive -= 1
        Catch ex As Exception
        End Try
    End Sub

    Public Sub callPollResult(ByRef f As Form1, ByRef e As PollCompletedEventArgs)
        Try
            Dim ln As Integer
            Dim m As String
            ' If the poll failed, e.Result throws here; the outer Catch then skips startPolling,
            ' so no further poll is issued.
            For Each ci As CallInfo In e.Result.call
                m = "ci.msg=" + ci.msg + " ci.user=" + Str(ci.user) + " ci.call=" + Str(ci.call) + " ci.state=" + Str(ci.state) + " ci.reg=" + Str(ci.reg) + "ci.active="
                If ci.active Then
                    m = m + "True"
                Else
                    m = m + "False"
                End If
                ' Agent column 3 holds the user compared with ci.user; column 5 gets the active
                ' flag as text, and column 4 gets the first info value.
                For i2 = 0 To Form1.AgentCNT
                    If ci.user = Form1.Agent(i2, 3) Then
                        If ci.active Then
                            Form1.Agent(i2, 5) = "True"
                        Else
                            Form1.Agent(i2, 5) = "False"
                        End If
                        If ci.info.Length > 0 Then Form1.Agent(i2, 4) = ci.info(0).vals
                    End If
                Next
                ' ln records the first CString row whose column 0 is empty, for use when no row
                ' matches this call.
                ln = 0
                Try
                    For Each n As No In ci.No
                        Dim ix As Integer = 1
                        Do
                            ' An inactive call whose id is in column 4 or 5 frees that row.
                            If Not ci.active AndAlso (Val(Form1.CString(ix, 4)) = ci.call Or Val(Form1.CString(ix, 5)) = ci.call) Then
                                Form1.CString(ix, 0) = "" 'O.K. (recorded by other connection) -> free this record
                                Exit Do
                            Else
                                If ci.info.Length > 0 Then
                                    If ln = 0 AndAlso Form1.CString(ix, 0) = "" Then ln = ix
                                    ' Column 0 is the row key: the first info value.
                                    If ci.info(0).vals = Form1.CString(ix, 0) Then
                                        If ci.active Then
                                            If Form1.CString(ix, 2) = n.e164 Then
                                                Exit Do
                                            ElseIf Form1.CString(ix, 2) = "" Then
                                                Form1.CString(ix, 2) = n.e164
                                                Form1.CString(ix, 4) = Str(ci.call)
                                                Exit Do
                                            Else
                                                Form1.CString(ix, 3) = n.e164
                                                Form1.CString(ix, 5) = Str(ci.call)
                                                Exit Do
                                            End If
                                        Else
                                            Form1.CString(ix, 0) = ""
                                            Exit Do
                                        End If
                                    End If
                                End If
                            End If
                            ix += 1
                        Loop While ix <= 100
                        ' ix above 100 means all 100 rows were scanned without an Exit Do; ln 0, that none was empty.
                        If ix > 100 AndAlso ln > 0 AndAlso ci.active AndAlso ci.info.Length > 0 Then
                            ' Example: rows 1 and 2 hold other keys and row 3 is empty, so ix ends
                            ' at 101 and ln is 3. Row 3 then gets the key, the current time, the
                            ' number and the call id.
                            Form1.CString(ln, 0) = ci.info(0).vals
                            Form1.CString(ln, 1) = Now.ToString
                            Form1.CString(ln, 2) = n.e164
                            Form1.CString(ln, 4) = Str(ci.call)
                        End If
                    Next
                Catch ex2 As Exception
                End Try

            Next
            ' Runs only after every call is processed.
            startPolling()
        Catch ex As Exception
            ' Clearing Err keeps a stale error from being seen by later On Error checks.
            Form1.Meldung("<error in Call Info (link PBX not o.k.)>", False, False)
            Err().Clear()
        End Try
    End Sub

End Class
