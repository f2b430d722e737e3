Imports System.Net.Sockets
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Konfig
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that Handles clauses in this partial class can bind
    ''' event handlers to it directly, as the MouseDown handler below does.
    ''' </summary>
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Rname As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RepRes As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RepUser As System.Windows.Forms.TextBox
    Friend WithEvents RepIPadr As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RepPath As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents RepPW As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RepHttps As System.Windows.Forms.CheckBox
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents StorageGB As System.Windows.Forms.GroupBox
    Friend WithEvents SwapIO As System.Windows.Forms.CheckBox
    Friend WithEvents Setup_Help As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents emailPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents emailServer As System.Windows.Forms.TextBox
    Friend WithEvents emailAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TrunkAccess As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PBXuser As System.Windows.Forms.TextBox
    Friend WithEvents PBXip As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents PBXpassw As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents PBXhttps As System.Windows.Forms.CheckBox
    Friend WithEvents PBXsoap As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TCRec As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents OWNTCP As System.Windows.Forms.TextBox
    Friend WithEvents PlayerPort As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents RESTCRPath As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TCRPath As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TCRTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents XMLNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents AppPort As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents AgentGRP As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents AppRadioString As System.Windows.Forms.RadioButton
    Friend WithEvents AppLstring As System.Windows.Forms.TextBox
    Friend WithEvents AppRadioTCP As System.Windows.Forms.RadioButton
    Friend WithEvents AppIPadr As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents KeepAlive As System.Windows.Forms.TextBox
    Friend WithEvents SwapInternal As System.Windows.Forms.CheckBox
    Friend WithEvents XMLcrypt As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents DecKey As System.Windows.Forms.TextBox
    Friend WithEvents NoSmallFiles As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Holds the click position within the form, negated. Adding it to a later screen cursor
    ''' position gives a location that keeps the clicked spot under the cursor. It is only valid
    ''' after the first MouseDown on the header and keeps its last value between presses.
    ''' </summary>
    Public mouseOffset As Point
    Public Hts As String
    Public CDRHts As String
    Public PlPW As String

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor by default when only user
    ''' code is debugged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs for any mouse button pressed over the header, not only the left one, so a right click
    ''' also replaces the stored offset.
    ''' </summary>
    Private Sub SetupHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SetupHeader.MouseDown
        ' The coordinates in e are relative to the header, so the header's Left and Top are added
        ' before negating to get the click point in the form's client area. For example, with the
        ' header at (4, 2) and a click at (120, 8), the offset becomes (-124, -10). Both axes are
        ' negated so that the stored value can be added rather than subtracted.
        mouseOffset = New Point(-e.X - SetupHeader.Left, -e.Y - SetupHeader.Top)
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base disposal run even if releasing the component container
        ' throws. This way the form's own resources are still freed.
        Try
            ' When disposing is False, the call comes from finalization, where other managed
            ' objects must not be touched, so only the base class cleanup runs. The container may
            ' be Nothing when no components were registered, which the null check covers.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class is disposed last, so that components owned by this form are released
            ' before the form itself is torn down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
