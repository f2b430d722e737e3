Imports System
Imports System.Threading
Imports System.Collections.Generic
Imports System.Net
Imports System.Windows.Forms
Imports System.IO
Imports System.Net.Sockets

Imports System.IO.Directory
Imports System.IO.File
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws an exception.
        Try
            ' The component container is disposed only on an explicit Dispose call, not from
            ' finalization, and only if it was created; it stays Nothing when no designer
            ' components need it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers be attached to these controls' events with Handles clauses, and
    ''' they are re-attached whenever a field is assigned a new control.
    ''' </summary>
    Friend WithEvents AppReset As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LicNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LicUsed As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Licalarm As System.Windows.Forms.PictureBox
    Friend WithEvents ShowLic As System.Windows.Forms.Button

    Public PlayMin As Integer 'Hält die Minuten des Player Slider
    Public Playsec As Integer 'Hält die Sekunden des Player Slider
    ''' <summary>
    ''' Playhour is the hour part that goes with PlayMin and Playsec; like every Integer field here
    ''' it starts at 0.
    ''' </summary>
    Public Playhour As Integer
    Public PlayDuration As Double
    Public Playcnt As Double 'Counter um analog zu Track Länge bei Play Player Runterzulaufen
    Public PlayerStart As Boolean 'Boolean der Anzeigt, ob Player und Slider per Timer herunterlaufen
    Public mouseOffset As Point
    ''' <summary>
    ''' A class-level Dim is Private, so these paths can only be read from inside Form1.
    ''' </summary>
    Dim ResourceFilePath, FileToPlay As String 'Sollen Player für die richtige Aufnahme Datei auf Festplatte und Webport sorgen
    Dim ResourceURL As String
    Public SchirmMaxX, SchirmMaxY As Integer
    Public sDrive As String
    Public CFpath As String
    Public MapCF, TestF, RenOK, FileToProcess As Boolean
    ''' <summary>
    ''' FileToKill is a two-dimensional array with no size given, so it stays Nothing until it is
    ''' sized with ReDim.
    ''' </summary>
    Public FileToKill(,) As String
    Public StoreRoot As String
    Public MainlDelay As Integer
    Public DimCDR0, MyActDay, Gag As Integer
    Public PlPP As Integer
    Public CDR0new As Boolean
    Public Edition, Version, Build, Periode As String
    Public IOdir As String
    Public Blinken As Integer
    '-------------------------------------------- Neue globale Variabelen fürs Umrüsten ---------------------------------------------------------------------
    Public myRoot As String
    ''' <summary>
    ''' Rdata and Cdata hold Object elements, so values read from them must be cast before typed
    ''' use.
    ''' </summary>
    Public Rdata(,) As Object
    Public Cdata(,) As Object
    Public PCAPfiles() As String
    Public StartUpFase As Boolean
    ''' <summary>
    ''' Boolean fields start as False, so ReportingOK, Doblinken and DemoMode are off until code
    ''' sets them.
    ''' </summary>
    Public ReportingOK, Doblinken, DemoMode As Boolean
    Public HealthPointer, HJpointer As Integer
    Public MAoff, SwapInternal, SwapIO As Boolean
    Public TCRec As Boolean
    Public TCrecursiv As Boolean
    Public TCRstring As String
    Public Amt As String
    Public CDRrec As String
    Public XMLextension As String
    Public XMLNumber As String
    Public AmLen As Integer
    Public DemoCNT As Integer
    Public TCRto As Integer
    Private itm As ListViewItem
    Private pbxTimer As myPBX
    Private pbxbroken As Boolean
    ''' <summary>
    ''' pbxUrl and pbxUser are Shared, so every Form1 instance sees and changes the same value,
    ''' unlike the instance fields around them.
    ''' </summary>
    Public Shared pbxUrl As String
    Public htps As String
    Public Shared pbxUser As String
    Public RecGroup As String
    Public pbxKey As Integer
    Public pbxSession As Integer
    Public pbxUserId As Integer
    Public pollActive As Integer
    Public Echoresult As Integer
    Public tTick As Integer
    Public Synch As Boolean
    Public Echocheck As Boolean
    Public TCA(,) As String
    Public TCF(,) As String
    Public SOAPgar As System.Array
    Public PCP As Integer
    Public AgentCNT As Integer
    Public Agent(,) As String
    ''' <summary>
    ''' The network stream, writer, reader and client all start as Nothing, so any use must come
    ''' after they are assigned.
    ''' </summary>
    Private stream As NetworkStream
    Private streamw As StreamWriter
    Private streamr As StreamReader
    Private client As TcpClient
    Private t As Thread
    Private nick As String
    Private StartupTCP As Boolean
    Private mainthread As Thread
    ''' <summary>
    ''' The listener starts as Nothing; IPport is 0 until it is set.
    ''' </summary>
    Private server As TcpListener
    Public IPport As Integer
    ''' <summary>
    ''' The field named List has the type List(Of Connection), and it must be created with New
    ''' before items can be added.
    ''' </summary>
    Private List As List(Of Connection)
    ''' <summary>
    ''' DateTime fields start at DateTime.MinValue, not at the current time.
    ''' </summary>
    Public SecFW, SecFC As DateTime
    Public SecFN As String
    Public SecFL As Double
    Public XMLfe As String
    Public ActPath As String
    Public MyLc, MyAgpointer As Integer
    Public MyFLC As Boolean
    '-------------- Changed Parameter for 1.2.3 -------------------
    Public AppEnabled As Boolean
    Public RecEneabled As Boolean
    Public PingBoolean As Boolean
    Public LinkOK As Boolean
    Public Warschonmal As Boolean
    Public RecKeepAlive, Threadcnt As Integer
    Public KeepAlive As Integer
    Public Instring As String
    ''' <summary>
    ''' These thread fields start as Nothing and must be created before they can be started.
    ''' </summary>
    Public tx, tx2, tx3, tx4, tx5 As Thread
    Public Creg() As Integer
    Public CString(,) As String
    Public SendToPL() As String
    Public SendToAppServer() As String
    Public UserSchluessel As String
    Public LicUser(,) As String
    Public LicZuKlein As Boolean
    Public licAlCNT As Integer
    Private ipendpoint As IPEndPoint

End Class
