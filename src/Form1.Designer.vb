Imports System.ComponentModel
Imports System.Net.Sockets

Imports System.IO
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Net.Mail

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainLog = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GoKonfig = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.MinButt = New System.Windows.Forms.Button()
        Me.PLabel1 = New System.Windows.Forms.Label()
        Me.PWTB = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.RHeader = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SysStatus = New System.Windows.Forms.Label()
        Me.SynchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CLRview = New System.Windows.Forms.Button()
        Me.CheckLabel = New System.Windows.Forms.Label()
        Me.ErrorLog = New System.Windows.Forms.ListBox()
        Me.ErrorButton = New System.Windows.Forms.Button()
        Me.DirectorySearcher1 = New System.DirectoryServices.DirectorySearcher()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyHelp = New System.Windows.Forms.Button()
        Me.Last20 = New System.Windows.Forms.Button()
        Me.PCont = New System.Windows.Forms.Panel()
        Me.AccCNT = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CDRlamp = New System.Windows.Forms.Label()
        Me.PCAPlamp = New System.Windows.Forms.Label()
        Me.MALRM = New System.Windows.Forms.Button()
        Me.Fensterbreite = New System.Windows.Forms.Button()
        Me.Disklamp = New System.Windows.Forms.Label()
        Me.Backuplamp = New System.Windows.Forms.Label()
        Me.SWlamp = New System.Windows.Forms.Label()
        Me.Setuplamp = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RecCNT = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Mlabel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Vorsicht = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MAlabel = New System.Windows.Forms.Label()
        Me.MOFF = New System.Windows.Forms.Button()
        Me.REClink = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TotRec = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RECSTD = New System.Windows.Forms.TextBox()
        Me.RECTCR = New System.Windows.Forms.TextBox()
        Me.RecLastMaster = New System.Windows.Forms.Label()
        Me.PBXlink = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LedAppLInk = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.AppReset = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LicNumber = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LicUsed = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Licalarm = New System.Windows.Forms.PictureBox()
        Me.ShowLic = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Blink = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.JobBuffer = New System.Windows.Forms.ListBox()
        Me.LinkCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Arbeitsbuffer = New System.Windows.Forms.ListBox()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCont.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Vorsicht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.Licalarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLog
        '
        Me.MainLog.BackColor = System.Drawing.Color.DimGray
        Me.MainLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLog.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.MainLog.ForeColor = System.Drawing.Color.White
        Me.MainLog.FormattingEnabled = True
        Me.MainLog.HorizontalScrollbar = True
        Me.MainLog.ItemHeight = 15
        Me.MainLog.Location = New System.Drawing.Point(449, 71)
        Me.MainLog.Name = "MainLog"
        Me.MainLog.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.MainLog.Size = New System.Drawing.Size(343, 497)
        Me.MainLog.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.MainLog, "Activity log")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1133, 37)
        Me.Label6.TabIndex = 197
        '
        'GoKonfig
        '
        Me.GoKonfig.BackColor = System.Drawing.Color.DimGray
        Me.GoKonfig.BackgroundImage = My.Resources.Resources.Setup_04
        Me.GoKonfig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoKonfig.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.GoKonfig.FlatAppearance.BorderSize = 0
        Me.GoKonfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.GoKonfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoKonfig.ForeColor = System.Drawing.Color.Transparent
        Me.GoKonfig.Location = New System.Drawing.Point(293, 44)
        Me.GoKonfig.Name = "GoKonfig"
        Me.GoKonfig.Size = New System.Drawing.Size(21, 21)
        Me.GoKonfig.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.GoKonfig, "open setup")
        Me.GoKonfig.UseVisualStyleBackColor = False
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.DimGray
        Me.ExitBut.BackgroundImage = My.Resources.Resources.Aufgeben_04
        Me.ExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ExitBut.FlatAppearance.BorderSize = 4
        Me.ExitBut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBut.ForeColor = System.Drawing.Color.White
        Me.ExitBut.Location = New System.Drawing.Point(374, 44)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(21, 21)
        Me.ExitBut.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.ExitBut, "Exit (Stop) Voice Recorder")
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'MinButt
        '
        Me.MinButt.BackColor = System.Drawing.Color.DimGray
        Me.MinButt.BackgroundImage = My.Resources.Resources.Klein01
        Me.MinButt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MinButt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MinButt.FlatAppearance.BorderSize = 4
        Me.MinButt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinButt.ForeColor = System.Drawing.Color.White
        Me.MinButt.Location = New System.Drawing.Point(347, 44)
        Me.MinButt.Name = "MinButt"
        Me.MinButt.Size = New System.Drawing.Size(21, 21)
        Me.MinButt.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.MinButt, "minimize size (taskbar)")
        Me.MinButt.UseVisualStyleBackColor = False
        '
        'PLabel1
        '
        Me.PLabel1.BackColor = System.Drawing.Color.Transparent
        Me.PLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLabel1.ForeColor = System.Drawing.Color.White
        Me.PLabel1.Location = New System.Drawing.Point(180, 44)
        Me.PLabel1.Name = "PLabel1"
        Me.PLabel1.Size = New System.Drawing.Size(57, 17)
        Me.PLabel1.TabIndex = 214
        Me.PLabel1.Text = "Password"
        Me.PLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.PLabel1, "enter setup password")
        Me.PLabel1.Visible = False
        '
        'PWTB
        '
        Me.PWTB.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.PWTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PWTB.ForeColor = System.Drawing.Color.Black
        Me.PWTB.Location = New System.Drawing.Point(234, 44)
        Me.PWTB.Name = "PWTB"
        Me.PWTB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PWTB.Size = New System.Drawing.Size(53, 20)
        Me.PWTB.TabIndex = 213
        Me.PWTB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PWTB, "enter setup password")
        Me.PWTB.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(12, -3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(140, 37)
        Me.PictureBox5.TabIndex = 215
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Click to display this software version")
        '
        'RHeader
        '
        Me.RHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.RHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RHeader.ForeColor = System.Drawing.Color.White
        Me.RHeader.Location = New System.Drawing.Point(9, 6)
        Me.RHeader.Name = "RHeader"
        Me.RHeader.Size = New System.Drawing.Size(1124, 31)
        Me.RHeader.TabIndex = 216
        Me.RHeader.Text = "                                                      VOICE RECORD" & _
            "ER"
        Me.RHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.RHeader, "pelvovo Voice Recorder (c) 2013")
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(12, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 19)
        Me.Label9.TabIndex = 221
        Me.Label9.Text = "System"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label9, "System messages (status)")
        '
        'SysStatus
        '
        Me.SysStatus.BackColor = System.Drawing.Color.Transparent
        Me.SysStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SysStatus.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.SysStatus.ForeColor = System.Drawing.Color.White
        Me.SysStatus.Location = New System.Drawing.Point(88, 71)
        Me.SysStatus.Name = "SysStatus"
        Me.SysStatus.Size = New System.Drawing.Size(310, 19)
        Me.SysStatus.TabIndex = 222
        Me.SysStatus.Text = "Loading setup"
        Me.SysStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.SysStatus, "System messages (status)")
        '
        'SynchTimer
        '
        Me.SynchTimer.Interval = 5000
        '
        'CLRview
        '
        Me.CLRview.BackColor = System.Drawing.Color.DimGray
        Me.CLRview.BackgroundImage = My.Resources.Resources.ic_nav_abbrechen_normal
        Me.CLRview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CLRview.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CLRview.FlatAppearance.BorderSize = 0
        Me.CLRview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CLRview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CLRview.ForeColor = System.Drawing.Color.Transparent
        Me.CLRview.Location = New System.Drawing.Point(449, 44)
        Me.CLRview.Name = "CLRview"
        Me.CLRview.Size = New System.Drawing.Size(52, 21)
        Me.CLRview.TabIndex = 224
        Me.CLRview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CLRview, "Clear the Status panel (has no influence on the eventual activated operational lo" & _
                "gfile)")
        Me.CLRview.UseVisualStyleBackColor = False
        '
        'CheckLabel
        '
        Me.CheckLabel.BackColor = System.Drawing.Color.Transparent
        Me.CheckLabel.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.CheckLabel.ForeColor = System.Drawing.Color.White
        Me.CheckLabel.Location = New System.Drawing.Point(10, 43)
        Me.CheckLabel.Name = "CheckLabel"
        Me.CheckLabel.Size = New System.Drawing.Size(43, 19)
        Me.CheckLabel.TabIndex = 226
        Me.CheckLabel.Text = "Check"
        Me.CheckLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.CheckLabel, "Attempts reading recorded files and reporting")
        '
        'ErrorLog
        '
        Me.ErrorLog.BackColor = System.Drawing.Color.DimGray
        Me.ErrorLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ErrorLog.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.ErrorLog.ForeColor = System.Drawing.Color.White
        Me.ErrorLog.FormattingEnabled = True
        Me.ErrorLog.HorizontalScrollbar = True
        Me.ErrorLog.ItemHeight = 15
        Me.ErrorLog.Location = New System.Drawing.Point(798, 71)
        Me.ErrorLog.Name = "ErrorLog"
        Me.ErrorLog.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ErrorLog.Size = New System.Drawing.Size(325, 497)
        Me.ErrorLog.TabIndex = 227
        Me.ToolTip1.SetToolTip(Me.ErrorLog, "Syslog")
        '
        'ErrorButton
        '
        Me.ErrorButton.BackColor = System.Drawing.Color.DimGray
        Me.ErrorButton.BackgroundImage = My.Resources.Resources.ic_nav_abbrechen_normal
        Me.ErrorButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ErrorButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ErrorButton.FlatAppearance.BorderSize = 0
        Me.ErrorButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ErrorButton.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorButton.ForeColor = System.Drawing.Color.Transparent
        Me.ErrorButton.Location = New System.Drawing.Point(798, 44)
        Me.ErrorButton.Name = "ErrorButton"
        Me.ErrorButton.Size = New System.Drawing.Size(52, 21)
        Me.ErrorButton.TabIndex = 230
        Me.ErrorButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ErrorButton, "Clear the Errorlog panel (has no influence on syslog file)")
        Me.ErrorButton.UseVisualStyleBackColor = False
        '
        'DirectorySearcher1
        '
        Me.DirectorySearcher1.ClientTimeout = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerPageTimeLimit = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerTimeLimit = System.TimeSpan.Parse("-00:00:01")
        '
        'MyHelp
        '
        Me.MyHelp.BackColor = System.Drawing.Color.DimGray
        Me.MyHelp.BackgroundImage = My.Resources.Resources.Help01
        Me.MyHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MyHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.MyHelp.FlatAppearance.BorderSize = 0
        Me.MyHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MyHelp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyHelp.ForeColor = System.Drawing.Color.Transparent
        Me.MyHelp.Location = New System.Drawing.Point(320, 44)
        Me.MyHelp.Name = "MyHelp"
        Me.MyHelp.Size = New System.Drawing.Size(21, 21)
        Me.MyHelp.TabIndex = 267
        Me.ToolTip1.SetToolTip(Me.MyHelp, "Online help")
        Me.MyHelp.UseVisualStyleBackColor = False
        '
        'Last20
        '
        Me.Last20.BackColor = System.Drawing.Color.DimGray
        Me.Last20.BackgroundImage = My.Resources.Resources.ic_app_list_normal
        Me.Last20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Last20.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Last20.FlatAppearance.BorderSize = 0
        Me.Last20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Last20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Last20.ForeColor = System.Drawing.Color.Transparent
        Me.Last20.Location = New System.Drawing.Point(856, 44)
        Me.Last20.Name = "Last20"
        Me.Last20.Size = New System.Drawing.Size(52, 21)
        Me.Last20.TabIndex = 290
        Me.Last20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Last20, "Shows the last 30 Syslog messages")
        Me.Last20.UseVisualStyleBackColor = False
        '
        'PCont
        '
        Me.PCont.BackColor = System.Drawing.Color.Gray
        Me.PCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PCont.Controls.Add(Me.AccCNT)
        Me.PCont.Controls.Add(Me.Label8)
        Me.PCont.Location = New System.Drawing.Point(88, 43)
        Me.PCont.Name = "PCont"
        Me.PCont.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PCont.Size = New System.Drawing.Size(42, 21)
        Me.PCont.TabIndex = 292
        Me.ToolTip1.SetToolTip(Me.PCont, "Attempts reading recorded files and reporting")
        '
        'AccCNT
        '
        Me.AccCNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.AccCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AccCNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccCNT.ForeColor = System.Drawing.Color.White
        Me.AccCNT.Location = New System.Drawing.Point(2, 2)
        Me.AccCNT.Name = "AccCNT"
        Me.AccCNT.ReadOnly = True
        Me.AccCNT.Size = New System.Drawing.Size(36, 15)
        Me.AccCNT.TabIndex = 27
        Me.AccCNT.TabStop = False
        Me.AccCNT.Text = "0000"
        Me.AccCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.AccCNT, "Attempts reading recorded files and reporting")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 21)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "-"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CDRlamp
        '
        Me.CDRlamp.BackColor = System.Drawing.Color.Red
        Me.CDRlamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CDRlamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CDRlamp.ForeColor = System.Drawing.Color.Black
        Me.CDRlamp.Location = New System.Drawing.Point(265, 106)
        Me.CDRlamp.Name = "CDRlamp"
        Me.CDRlamp.Size = New System.Drawing.Size(71, 24)
        Me.CDRlamp.TabIndex = 293
        Me.CDRlamp.Text = "REPORTING"
        Me.CDRlamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.CDRlamp, "Indicates that the Reporting is reachable")
        '
        'PCAPlamp
        '
        Me.PCAPlamp.BackColor = System.Drawing.Color.Red
        Me.PCAPlamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PCAPlamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCAPlamp.ForeColor = System.Drawing.Color.Black
        Me.PCAPlamp.Location = New System.Drawing.Point(189, 106)
        Me.PCAPlamp.Name = "PCAPlamp"
        Me.PCAPlamp.Size = New System.Drawing.Size(71, 24)
        Me.PCAPlamp.TabIndex = 294
        Me.PCAPlamp.Text = "PCAP"
        Me.PCAPlamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.PCAPlamp, "Indicates that the Pcap directory is reachable")
        '
        'MALRM
        '
        Me.MALRM.BackColor = System.Drawing.Color.Gray
        Me.MALRM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MALRM.ForeColor = System.Drawing.Color.Black
        Me.MALRM.Location = New System.Drawing.Point(88, 106)
        Me.MALRM.Name = "MALRM"
        Me.MALRM.Size = New System.Drawing.Size(60, 24)
        Me.MALRM.TabIndex = 297
        Me.MALRM.Text = "RESET"
        Me.ToolTip1.SetToolTip(Me.MALRM, "reset/arm/disarm masteralarm ")
        Me.MALRM.UseVisualStyleBackColor = False
        '
        'Fensterbreite
        '
        Me.Fensterbreite.BackColor = System.Drawing.Color.DimGray
        Me.Fensterbreite.BackgroundImage = My.Resources.Resources.ic_nav_back_normal
        Me.Fensterbreite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Fensterbreite.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Fensterbreite.FlatAppearance.BorderSize = 0
        Me.Fensterbreite.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Fensterbreite.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Fensterbreite.ForeColor = System.Drawing.Color.Transparent
        Me.Fensterbreite.Location = New System.Drawing.Point(401, 44)
        Me.Fensterbreite.Name = "Fensterbreite"
        Me.Fensterbreite.Size = New System.Drawing.Size(21, 21)
        Me.Fensterbreite.TabIndex = 298
        Me.Fensterbreite.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Fensterbreite, "open/close Log view")
        Me.Fensterbreite.UseMnemonic = False
        Me.Fensterbreite.UseVisualStyleBackColor = False
        '
        'Disklamp
        '
        Me.Disklamp.BackColor = System.Drawing.Color.Red
        Me.Disklamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Disklamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disklamp.ForeColor = System.Drawing.Color.Black
        Me.Disklamp.Location = New System.Drawing.Point(341, 106)
        Me.Disklamp.Name = "Disklamp"
        Me.Disklamp.Size = New System.Drawing.Size(71, 24)
        Me.Disklamp.TabIndex = 300
        Me.Disklamp.Text = "DISK"
        Me.Disklamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Disklamp, "Indicates that the storage path is reachable")
        '
        'Backuplamp
        '
        Me.Backuplamp.BackColor = System.Drawing.Color.Red
        Me.Backuplamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Backuplamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Backuplamp.ForeColor = System.Drawing.Color.Black
        Me.Backuplamp.Location = New System.Drawing.Point(189, 134)
        Me.Backuplamp.Name = "Backuplamp"
        Me.Backuplamp.Size = New System.Drawing.Size(71, 24)
        Me.Backuplamp.TabIndex = 301
        Me.Backuplamp.Text = "BACKUP"
        Me.Backuplamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Backuplamp, "Indicates that the backup path is reachable")
        '
        'SWlamp
        '
        Me.SWlamp.BackColor = System.Drawing.Color.Red
        Me.SWlamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SWlamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SWlamp.ForeColor = System.Drawing.Color.Black
        Me.SWlamp.Location = New System.Drawing.Point(265, 134)
        Me.SWlamp.Name = "SWlamp"
        Me.SWlamp.Size = New System.Drawing.Size(71, 24)
        Me.SWlamp.TabIndex = 302
        Me.SWlamp.Text = "SOFTWARE"
        Me.SWlamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.SWlamp, "Indicates that no software error is detectet")
        '
        'Setuplamp
        '
        Me.Setuplamp.BackColor = System.Drawing.Color.Red
        Me.Setuplamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Setuplamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Setuplamp.ForeColor = System.Drawing.Color.Black
        Me.Setuplamp.Location = New System.Drawing.Point(341, 134)
        Me.Setuplamp.Name = "Setuplamp"
        Me.Setuplamp.Size = New System.Drawing.Size(71, 24)
        Me.Setuplamp.TabIndex = 303
        Me.Setuplamp.Text = "SETUP"
        Me.Setuplamp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Setuplamp, "Indicates that the setup seems complete")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RecCNT)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(9, 229)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(42, 21)
        Me.Panel1.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.Panel1, "put the agent offline for the seconds indicated in the setup")
        '
        'RecCNT
        '
        Me.RecCNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.RecCNT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RecCNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecCNT.ForeColor = System.Drawing.Color.White
        Me.RecCNT.Location = New System.Drawing.Point(2, 2)
        Me.RecCNT.Name = "RecCNT"
        Me.RecCNT.ReadOnly = True
        Me.RecCNT.Size = New System.Drawing.Size(36, 15)
        Me.RecCNT.TabIndex = 27
        Me.RecCNT.TabStop = False
        Me.RecCNT.Text = "0"
        Me.RecCNT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.RecCNT, "Incidates the detected number of files in recording")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 21)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "-"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mlabel
        '
        Me.Mlabel.BackColor = System.Drawing.Color.Transparent
        Me.Mlabel.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mlabel.ForeColor = System.Drawing.Color.White
        Me.Mlabel.Location = New System.Drawing.Point(446, 578)
        Me.Mlabel.Name = "Mlabel"
        Me.Mlabel.Size = New System.Drawing.Size(123, 23)
        Me.Mlabel.TabIndex = 299
        Me.Mlabel.Text = "Last Master Alarm"
        Me.Mlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Mlabel, "Shows Last Master Alarm")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(85, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(189, 19)
        Me.Label10.TabIndex = 304
        Me.Label10.Text = "Channels in recording"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label10, "Incidates the detected number of files in recording")
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BackgroundImage = My.Resources.Resources.mypbx_background
        Me.ListView1.BackgroundImageTiled = True
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.ForeColor = System.Drawing.Color.White
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListView1.Location = New System.Drawing.Point(9, 253)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(413, 348)
        Me.ListView1.TabIndex = 305
        Me.ToolTip1.SetToolTip(Me.ListView1, "Shows the files in recording, date and time indicate the beginning of the recordi" & _
                "ng (the creation time of the file).")
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DimGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(183, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(234, 62)
        Me.Label3.TabIndex = 306
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label3, "Alarm indicator")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(4, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(418, 72)
        Me.Label4.TabIndex = 307
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label4, "The masteralarm will trigger if one or more alarms trigger")
        '
        'Vorsicht
        '
        Me.Vorsicht.BackColor = System.Drawing.Color.White
        Me.Vorsicht.BackgroundImage = My.Resources.Resources.Vorsicht
        Me.Vorsicht.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Vorsicht.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Vorsicht.Location = New System.Drawing.Point(401, 71)
        Me.Vorsicht.Name = "Vorsicht"
        Me.Vorsicht.Size = New System.Drawing.Size(21, 19)
        Me.Vorsicht.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Vorsicht.TabIndex = 308
        Me.Vorsicht.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Vorsicht, "Error detected - click to cancel")
        Me.Vorsicht.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DimGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 62)
        Me.Label1.TabIndex = 309
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label1, "Alarm indicator")
        '
        'MAlabel
        '
        Me.MAlabel.BackColor = System.Drawing.Color.Gray
        Me.MAlabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MAlabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAlabel.ForeColor = System.Drawing.Color.Black
        Me.MAlabel.Location = New System.Drawing.Point(14, 106)
        Me.MAlabel.Name = "MAlabel"
        Me.MAlabel.Size = New System.Drawing.Size(71, 52)
        Me.MAlabel.TabIndex = 310
        Me.MAlabel.Text = "MASTER ALARM"
        Me.MAlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.MAlabel, "Master Alert")
        '
        'MOFF
        '
        Me.MOFF.BackColor = System.Drawing.Color.Gray
        Me.MOFF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MOFF.ForeColor = System.Drawing.Color.Black
        Me.MOFF.Location = New System.Drawing.Point(88, 134)
        Me.MOFF.Name = "MOFF"
        Me.MOFF.Size = New System.Drawing.Size(60, 24)
        Me.MOFF.TabIndex = 311
        Me.MOFF.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.MOFF, "Switch Master alert off")
        Me.MOFF.UseVisualStyleBackColor = False
        '
        'REClink
        '
        Me.REClink.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.REClink.BackColor = System.Drawing.Color.Red
        Me.REClink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.REClink.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REClink.Location = New System.Drawing.Point(14, 171)
        Me.REClink.MaximumSize = New System.Drawing.Size(11, 11)
        Me.REClink.MinimumSize = New System.Drawing.Size(11, 11)
        Me.REClink.Name = "REClink"
        Me.REClink.Size = New System.Drawing.Size(11, 11)
        Me.REClink.TabIndex = 379
        Me.ToolTip1.SetToolTip(Me.REClink, "Link Status to Player (Green=up, Red=Down or Disabled)")
        Me.REClink.WordWrap = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(26, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 19)
        Me.Label2.TabIndex = 380
        Me.Label2.Text = " Link Player"
        Me.ToolTip1.SetToolTip(Me.Label2, "Link Status to Player (Green=up, Red=Down or Disabled)")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(287, 218)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel2.Size = New System.Drawing.Size(42, 21)
        Me.Panel2.TabIndex = 294
        Me.ToolTip1.SetToolTip(Me.Panel2, "put the agent offline for the seconds indicated in the setup")
        Me.Panel2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(2, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(36, 15)
        Me.TextBox1.TabIndex = 27
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Number of Player online (option, just to controll the recorder)")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 21)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "-"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(338, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 19)
        Me.Label7.TabIndex = 381
        Me.Label7.Text = "Player online"
        Me.ToolTip1.SetToolTip(Me.Label7, "Number of Player online (option, just to controll the recorder)")
        Me.Label7.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TotRec)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Location = New System.Drawing.Point(9, 202)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel3.Size = New System.Drawing.Size(64, 21)
        Me.Panel3.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.Panel3, "put the agent offline for the seconds indicated in the setup")
        '
        'TotRec
        '
        Me.TotRec.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.TotRec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TotRec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotRec.ForeColor = System.Drawing.Color.White
        Me.TotRec.Location = New System.Drawing.Point(2, 2)
        Me.TotRec.Name = "TotRec"
        Me.TotRec.ReadOnly = True
        Me.TotRec.Size = New System.Drawing.Size(58, 15)
        Me.TotRec.TabIndex = 27
        Me.TotRec.TabStop = False
        Me.TotRec.Text = "0000000"
        Me.TotRec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TotRec, "Number of records stored from beginning")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 21)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "-"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(85, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(161, 19)
        Me.Label13.TabIndex = 382
        Me.Label13.Text = "Recordet conversations"
        Me.ToolTip1.SetToolTip(Me.Label13, "Number of records stored from beginning")
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(292, 183)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 19)
        Me.Label32.TabIndex = 385
        Me.Label32.Text = "Threat call recording"
        Me.ToolTip1.SetToolTip(Me.Label32, "Recorder in Threat Call Recording Mode")
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(292, 165)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(125, 21)
        Me.Label31.TabIndex = 384
        Me.Label31.Text = "Standard recording"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label31, "Recorder in Standard Recording Mode")
        '
        'RECSTD
        '
        Me.RECSTD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RECSTD.BackColor = System.Drawing.Color.Gray
        Me.RECSTD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RECSTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECSTD.Location = New System.Drawing.Point(276, 171)
        Me.RECSTD.MaximumSize = New System.Drawing.Size(11, 11)
        Me.RECSTD.MinimumSize = New System.Drawing.Size(11, 11)
        Me.RECSTD.Name = "RECSTD"
        Me.RECSTD.Size = New System.Drawing.Size(11, 11)
        Me.RECSTD.TabIndex = 387
        Me.ToolTip1.SetToolTip(Me.RECSTD, "Recorder in Standard Recording Mode")
        Me.RECSTD.WordWrap = False
        '
        'RECTCR
        '
        Me.RECTCR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RECTCR.BackColor = System.Drawing.Color.Gray
        Me.RECTCR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RECTCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECTCR.Location = New System.Drawing.Point(276, 185)
        Me.RECTCR.MaximumSize = New System.Drawing.Size(11, 11)
        Me.RECTCR.MinimumSize = New System.Drawing.Size(11, 11)
        Me.RECTCR.Name = "RECTCR"
        Me.RECTCR.Size = New System.Drawing.Size(11, 11)
        Me.RECTCR.TabIndex = 386
        Me.ToolTip1.SetToolTip(Me.RECTCR, "Recorder in Threat Call Recording Mode")
        Me.RECTCR.WordWrap = False
        '
        'RecLastMaster
        '
        Me.RecLastMaster.BackColor = System.Drawing.Color.Transparent
        Me.RecLastMaster.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RecLastMaster.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecLastMaster.ForeColor = System.Drawing.Color.White
        Me.RecLastMaster.Location = New System.Drawing.Point(562, 578)
        Me.RecLastMaster.Name = "RecLastMaster"
        Me.RecLastMaster.Size = New System.Drawing.Size(561, 23)
        Me.RecLastMaster.TabIndex = 389
        Me.RecLastMaster.Text = "-"
        Me.RecLastMaster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.RecLastMaster, "Shows Last Master Alarm")
        '
        'PBXlink
        '
        Me.PBXlink.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBXlink.BackColor = System.Drawing.Color.Red
        Me.PBXlink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PBXlink.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.PBXlink.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBXlink.Location = New System.Drawing.Point(14, 185)
        Me.PBXlink.MaximumSize = New System.Drawing.Size(11, 11)
        Me.PBXlink.MinimumSize = New System.Drawing.Size(11, 11)
        Me.PBXlink.Name = "PBXlink"
        Me.PBXlink.Size = New System.Drawing.Size(11, 11)
        Me.PBXlink.TabIndex = 390
        Me.ToolTip1.SetToolTip(Me.PBXlink, "Link Status to Player (Green=up, Red=Down or Disabled)")
        Me.PBXlink.WordWrap = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(26, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 19)
        Me.Label16.TabIndex = 391
        Me.Label16.Text = " Link PBX"
        Me.ToolTip1.SetToolTip(Me.Label16, "Link Status to PBX (Green=up, Red=Down or Disabled)")
        '
        'LedAppLInk
        '
        Me.LedAppLInk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LedAppLInk.BackColor = System.Drawing.Color.Gray
        Me.LedAppLInk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LedAppLInk.Font = New System.Drawing.Font("Microsoft Sans Serif", 2.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LedAppLInk.Location = New System.Drawing.Point(141, 171)
        Me.LedAppLInk.MaximumSize = New System.Drawing.Size(11, 11)
        Me.LedAppLInk.MinimumSize = New System.Drawing.Size(11, 11)
        Me.LedAppLInk.Name = "LedAppLInk"
        Me.LedAppLInk.Size = New System.Drawing.Size(11, 11)
        Me.LedAppLInk.TabIndex = 392
        Me.ToolTip1.SetToolTip(Me.LedAppLInk, "Status Link to external application (gray=diseabled, red=down, green=up)")
        Me.LedAppLInk.WordWrap = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(154, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 21)
        Me.Label15.TabIndex = 393
        Me.Label15.Text = "Link Application"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label15, "Status Link to external application")
        '
        'AppReset
        '
        Me.AppReset.BackColor = System.Drawing.Color.Gray
        Me.AppReset.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppReset.ForeColor = System.Drawing.Color.Black
        Me.AppReset.Location = New System.Drawing.Point(157, 184)
        Me.AppReset.Name = "AppReset"
        Me.AppReset.Size = New System.Drawing.Size(60, 19)
        Me.AppReset.TabIndex = 395
        Me.AppReset.Text = "RST link"
        Me.AppReset.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.AppReset, "reset/arm/disarm masteralarm ")
        Me.AppReset.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.BackgroundImage = My.Resources.Resources.ic_nav_abbrechen_normal
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Transparent
        Me.Button1.Location = New System.Drawing.Point(229, 199)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 21)
        Me.Button1.TabIndex = 396
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Button1, "Clear the Status panel (has no influence on the eventual activated operational lo" & _
                "gfile)")
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.LicNumber)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Location = New System.Drawing.Point(596, 44)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel4.Size = New System.Drawing.Size(42, 21)
        Me.Panel4.TabIndex = 293
        Me.ToolTip1.SetToolTip(Me.Panel4, "Number of license detected")
        '
        'LicNumber
        '
        Me.LicNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.LicNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LicNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicNumber.ForeColor = System.Drawing.Color.White
        Me.LicNumber.Location = New System.Drawing.Point(2, 2)
        Me.LicNumber.Name = "LicNumber"
        Me.LicNumber.ReadOnly = True
        Me.LicNumber.Size = New System.Drawing.Size(36, 15)
        Me.LicNumber.TabIndex = 27
        Me.LicNumber.TabStop = False
        Me.LicNumber.Text = "0000"
        Me.LicNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LicNumber, "Number of license detected")
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(3, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 21)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "-"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LicUsed)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Location = New System.Drawing.Point(705, 44)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel5.Size = New System.Drawing.Size(42, 21)
        Me.Panel5.TabIndex = 294
        Me.ToolTip1.SetToolTip(Me.Panel5, "Number if license used from last start-up")
        '
        'LicUsed
        '
        Me.LicUsed.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.LicUsed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LicUsed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicUsed.ForeColor = System.Drawing.Color.White
        Me.LicUsed.Location = New System.Drawing.Point(2, 2)
        Me.LicUsed.Name = "LicUsed"
        Me.LicUsed.ReadOnly = True
        Me.LicUsed.Size = New System.Drawing.Size(36, 15)
        Me.LicUsed.TabIndex = 27
        Me.LicUsed.TabStop = False
        Me.LicUsed.Text = "0000"
        Me.LicUsed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.LicUsed, "Number if license used from last start-up")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(3, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 21)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "-"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(559, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 19)
        Me.Label19.TabIndex = 397
        Me.Label19.Text = "Lic"
        Me.ToolTip1.SetToolTip(Me.Label19, "Number of license detected")
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(671, 47)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 19)
        Me.Label20.TabIndex = 398
        Me.Label20.Text = "Used"
        Me.ToolTip1.SetToolTip(Me.Label20, "Number if license used from last start-up")
        '
        'Licalarm
        '
        Me.Licalarm.BackColor = System.Drawing.Color.White
        Me.Licalarm.BackgroundImage = My.Resources.Resources.Vorsicht
        Me.Licalarm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Licalarm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Licalarm.Location = New System.Drawing.Point(641, 45)
        Me.Licalarm.Name = "Licalarm"
        Me.Licalarm.Size = New System.Drawing.Size(21, 19)
        Me.Licalarm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Licalarm.TabIndex = 399
        Me.Licalarm.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Licalarm, "WARNING! Number of license exeeded")
        Me.Licalarm.Visible = False
        '
        'ShowLic
        '
        Me.ShowLic.BackColor = System.Drawing.Color.DimGray
        Me.ShowLic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ShowLic.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ShowLic.FlatAppearance.BorderSize = 0
        Me.ShowLic.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.ShowLic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowLic.ForeColor = System.Drawing.Color.Transparent
        Me.ShowLic.Location = New System.Drawing.Point(914, 44)
        Me.ShowLic.Name = "ShowLic"
        Me.ShowLic.Size = New System.Drawing.Size(52, 21)
        Me.ShowLic.TabIndex = 400
        Me.ShowLic.Text = "LIC"
        Me.ToolTip1.SetToolTip(Me.ShowLic, "Shows the actual license situation")
        Me.ShowLic.UseVisualStyleBackColor = False
        '
        'Blink
        '
        Me.Blink.Enabled = True
        Me.Blink.Interval = 800
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'JobBuffer
        '
        Me.JobBuffer.FormattingEnabled = True
        Me.JobBuffer.Location = New System.Drawing.Point(623, 509)
        Me.JobBuffer.Name = "JobBuffer"
        Me.JobBuffer.Size = New System.Drawing.Size(108, 43)
        Me.JobBuffer.TabIndex = 383
        Me.JobBuffer.Visible = False
        '
        'LinkCheck
        '
        Me.LinkCheck.Interval = 1100
        '
        'Arbeitsbuffer
        '
        Me.Arbeitsbuffer.FormattingEnabled = True
        Me.Arbeitsbuffer.Location = New System.Drawing.Point(820, 509)
        Me.Arbeitsbuffer.Name = "Arbeitsbuffer"
        Me.Arbeitsbuffer.Size = New System.Drawing.Size(146, 43)
        Me.Arbeitsbuffer.TabIndex = 394
        Me.Arbeitsbuffer.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1135, 613)
        Me.Controls.Add(Me.ShowLic)
        Me.Controls.Add(Me.Licalarm)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.AppReset)
        Me.Controls.Add(Me.Arbeitsbuffer)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LedAppLInk)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.PBXlink)
        Me.Controls.Add(Me.RecLastMaster)
        Me.Controls.Add(Me.RECSTD)
        Me.Controls.Add(Me.RECTCR)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.JobBuffer)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.REClink)
        Me.Controls.Add(Me.MOFF)
        Me.Controls.Add(Me.MALRM)
        Me.Controls.Add(Me.MAlabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Vorsicht)
        Me.Controls.Add(Me.Mlabel)
        Me.Controls.Add(Me.Setuplamp)
        Me.Controls.Add(Me.SWlamp)
        Me.Controls.Add(Me.Backuplamp)
        Me.Controls.Add(Me.Disklamp)
        Me.Controls.Add(Me.PCAPlamp)
        Me.Controls.Add(Me.CDRlamp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Fensterbreite)
        Me.Controls.Add(Me.PCont)
        Me.Controls.Add(Me.Last20)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PWTB)
        Me.Controls.Add(Me.PLabel1)
        Me.Controls.Add(Me.MyHelp)
        Me.Controls.Add(Me.MainLog)
        Me.Controls.Add(Me.ErrorButton)
        Me.Controls.Add(Me.CLRview)
        Me.Controls.Add(Me.ErrorLog)
        Me.Controls.Add(Me.CheckLabel)
        Me.Controls.Add(Me.SysStatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RHeader)
        Me.Controls.Add(Me.MinButt)
        Me.Controls.Add(Me.GoKonfig)
        Me.Controls.Add(Me.ExitBut)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label31)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Name = "Form1"
        Me.Text = "pelvovo voice recording"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PCont.ResumeLayout(False)
        Me.PCont.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Vorsicht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.Licalarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
