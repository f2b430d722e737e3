Partial Class Konfig
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ExitSave = New System.Windows.Forms.Button()
        Me.ExitNoSave = New System.Windows.Forms.Button()
        Me.Setup_Help = New System.Windows.Forms.Button()
        Me.SetupHeader = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Rname = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Password = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.innoLic = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PlayerPW = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PlayerPort = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.OWNTCP = New System.Windows.Forms.TextBox()
        Me.InTask = New System.Windows.Forms.CheckBox()
        Me.Syslog = New System.Windows.Forms.CheckBox()
        Me.NoSmallFiles = New System.Windows.Forms.CheckBox()
        Me.WorkRec = New System.Windows.Forms.RadioButton()
        Me.WorkPl = New System.Windows.Forms.RadioButton()
        Me.StorageGB = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Storepath = New System.Windows.Forms.TextBox()
        Me.SetStorePath = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CDRStorepath = New System.Windows.Forms.TextBox()
        Me.CDRSetStorePath = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OUTDIR = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AutoClear = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TCRec = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TCRPath = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.RESTCRPath = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TCRTimeOut = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.XMLNumber = New System.Windows.Forms.TextBox()
        Me.GroupBoxPCAP = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NWDisk = New System.Windows.Forms.TextBox()
        Me.AutoDetect = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IPAddr = New System.Windows.Forms.TextBox()
        Me.HTTPS = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CFpath = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CFuser = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CFpass = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.REStorePath = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ResPath = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NWtest = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.pcapErr = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBoxCDR = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CDRNWDisk = New System.Windows.Forms.TextBox()
        Me.CDRAutoDetect = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CDRIPAddr = New System.Windows.Forms.TextBox()
        Me.CDRHTTPS = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CFCDR = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CDRCFuser = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CDRCFpass = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CDRREStorePath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CDRPath = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CDRerr = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.emailAccount = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.emailServer = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.emailPassword = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TrunkAccess = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PBXip = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PBXsoap = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PBXuser = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PBXpassw = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.AgentGRP = New System.Windows.Forms.TextBox()
        Me.PBXhttps = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RepIPadr = New System.Windows.Forms.TextBox()
        Me.RepHttps = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RepPath = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RepRes = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RepUser = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RepPW = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.DecKey = New System.Windows.Forms.TextBox()
        Me.XMLcrypt = New System.Windows.Forms.CheckBox()
        Me.SwapIO = New System.Windows.Forms.CheckBox()
        Me.SwapInternal = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.AppRadioTCP = New System.Windows.Forms.RadioButton()
        Me.AppRadioString = New System.Windows.Forms.RadioButton()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.AppIPadr = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.AppPort = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.AppLstring = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.KeepAlive = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.GroupBox5.SuspendLayout()
        Me.StorageGB.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBoxPCAP.SuspendLayout()
        Me.GroupBoxCDR.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExitSave
        '
        Me.ExitSave.BackColor = System.Drawing.Color.DimGray
        Me.ExitSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitSave.ForeColor = System.Drawing.Color.White
        Me.ExitSave.Location = New System.Drawing.Point(800, 4)
        Me.ExitSave.Name = "ExitSave"
        Me.ExitSave.Size = New System.Drawing.Size(80, 23)
        Me.ExitSave.TabIndex = 0
        Me.ExitSave.Text = "Save"
        Me.ExitSave.UseVisualStyleBackColor = False
        '
        'ExitNoSave
        '
        Me.ExitNoSave.BackColor = System.Drawing.Color.DimGray
        Me.ExitNoSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitNoSave.ForeColor = System.Drawing.Color.White
        Me.ExitNoSave.Location = New System.Drawing.Point(885, 4)
        Me.ExitNoSave.Name = "ExitNoSave"
        Me.ExitNoSave.Size = New System.Drawing.Size(80, 23)
        Me.ExitNoSave.TabIndex = 1
        Me.ExitNoSave.Text = "Cancel"
        Me.ExitNoSave.UseVisualStyleBackColor = False
        '
        'Setup_Help
        '
        Me.Setup_Help.BackColor = System.Drawing.Color.DimGray
        Me.Setup_Help.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Setup_Help.ForeColor = System.Drawing.Color.White
        Me.Setup_Help.Location = New System.Drawing.Point(970, 4)
        Me.Setup_Help.Name = "Setup_Help"
        Me.Setup_Help.Size = New System.Drawing.Size(23, 23)
        Me.Setup_Help.TabIndex = 2
        Me.Setup_Help.Text = "?"
        Me.Setup_Help.UseVisualStyleBackColor = False
        '
        'SetupHeader
        '
        Me.SetupHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.SetupHeader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetupHeader.ForeColor = System.Drawing.Color.White
        Me.SetupHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SetupHeader.Location = New System.Drawing.Point(0, 0)
        Me.SetupHeader.Name = "SetupHeader"
        Me.SetupHeader.Size = New System.Drawing.Size(1000, 31)
        Me.SetupHeader.TabIndex = 3
        Me.SetupHeader.Text = "   VOICE RECORDER - SETUP"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(0, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1000, 3)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Rname)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Password)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.innoLic)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.PlayerPW)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.PlayerPort)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.OWNTCP)
        Me.GroupBox5.Controls.Add(Me.InTask)
        Me.GroupBox5.Controls.Add(Me.Syslog)
        Me.GroupBox5.Controls.Add(Me.NoSmallFiles)
        Me.GroupBox5.Controls.Add(Me.WorkRec)
        Me.GroupBox5.Controls.Add(Me.WorkPl)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 40)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(320, 250)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "General"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 17)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Recorder name"
        '
        'Rname
        '
        Me.Rname.Location = New System.Drawing.Point(115, 20)
        Me.Rname.Name = "Rname"
        Me.Rname.Size = New System.Drawing.Size(190, 20)
        Me.Rname.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 17)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Setup password"
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(115, 45)
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(190, 20)
        Me.Password.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 73)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 17)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "License"
        '
        'innoLic
        '
        Me.innoLic.Location = New System.Drawing.Point(115, 70)
        Me.innoLic.Name = "innoLic"
        Me.innoLic.Size = New System.Drawing.Size(190, 20)
        Me.innoLic.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 98)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 17)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Player password"
        '
        'PlayerPW
        '
        Me.PlayerPW.Location = New System.Drawing.Point(115, 95)
        Me.PlayerPW.Name = "PlayerPW"
        Me.PlayerPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PlayerPW.Size = New System.Drawing.Size(190, 20)
        Me.PlayerPW.TabIndex = 7
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(10, 123)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 17)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Player port"
        '
        'PlayerPort
        '
        Me.PlayerPort.Location = New System.Drawing.Point(115, 120)
        Me.PlayerPort.Name = "PlayerPort"
        Me.PlayerPort.Size = New System.Drawing.Size(60, 20)
        Me.PlayerPort.TabIndex = 9
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(10, 148)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 17)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "Own TCP port"
        '
        'OWNTCP
        '
        Me.OWNTCP.Location = New System.Drawing.Point(115, 145)
        Me.OWNTCP.Name = "OWNTCP"
        Me.OWNTCP.Size = New System.Drawing.Size(60, 20)
        Me.OWNTCP.TabIndex = 11
        '
        'InTask
        '
        Me.InTask.Location = New System.Drawing.Point(10, 172)
        Me.InTask.Name = "InTask"
        Me.InTask.Size = New System.Drawing.Size(150, 17)
        Me.InTask.TabIndex = 12
        Me.InTask.Text = "Start in task bar"
        Me.InTask.UseVisualStyleBackColor = True
        '
        'Syslog
        '
        Me.Syslog.Location = New System.Drawing.Point(165, 172)
        Me.Syslog.Name = "Syslog"
        Me.Syslog.Size = New System.Drawing.Size(150, 17)
        Me.Syslog.TabIndex = 13
        Me.Syslog.Text = "Syslog file"
        Me.Syslog.UseVisualStyleBackColor = True
        '
        'NoSmallFiles
        '
        Me.NoSmallFiles.Location = New System.Drawing.Point(10, 197)
        Me.NoSmallFiles.Name = "NoSmallFiles"
        Me.NoSmallFiles.Size = New System.Drawing.Size(300, 17)
        Me.NoSmallFiles.TabIndex = 14
        Me.NoSmallFiles.Text = "Delete small files (< 1000 bytes)"
        Me.NoSmallFiles.UseVisualStyleBackColor = True
        '
        'WorkRec
        '
        Me.WorkRec.Checked = True
        Me.WorkRec.Location = New System.Drawing.Point(10, 222)
        Me.WorkRec.Name = "WorkRec"
        Me.WorkRec.Size = New System.Drawing.Size(150, 17)
        Me.WorkRec.TabIndex = 15
        Me.WorkRec.Text = "Recorder"
        Me.WorkRec.UseVisualStyleBackColor = True
        '
        'WorkPl
        '
        Me.WorkPl.Location = New System.Drawing.Point(165, 222)
        Me.WorkPl.Name = "WorkPl"
        Me.WorkPl.Size = New System.Drawing.Size(150, 17)
        Me.WorkPl.TabIndex = 16
        Me.WorkPl.Text = "Player"
        Me.WorkPl.UseVisualStyleBackColor = True
        '
        'StorageGB
        '
        Me.StorageGB.Controls.Add(Me.Label7)
        Me.StorageGB.Controls.Add(Me.Storepath)
        Me.StorageGB.Controls.Add(Me.SetStorePath)
        Me.StorageGB.Controls.Add(Me.Label10)
        Me.StorageGB.Controls.Add(Me.CDRStorepath)
        Me.StorageGB.Controls.Add(Me.CDRSetStorePath)
        Me.StorageGB.Controls.Add(Me.Label2)
        Me.StorageGB.Controls.Add(Me.OUTDIR)
        Me.StorageGB.Controls.Add(Me.Label3)
        Me.StorageGB.Controls.Add(Me.AutoClear)
        Me.StorageGB.Location = New System.Drawing.Point(10, 295)
        Me.StorageGB.Name = "StorageGB"
        Me.StorageGB.Size = New System.Drawing.Size(320, 125)
        Me.StorageGB.TabIndex = 6
        Me.StorageGB.TabStop = False
        Me.StorageGB.Text = "Storage"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Store path"
        '
        'Storepath
        '
        Me.Storepath.Location = New System.Drawing.Point(115, 20)
        Me.Storepath.Name = "Storepath"
        Me.Storepath.Size = New System.Drawing.Size(160, 20)
        Me.Storepath.TabIndex = 1
        '
        'SetStorePath
        '
        Me.SetStorePath.Location = New System.Drawing.Point(280, 19)
        Me.SetStorePath.Name = "SetStorePath"
        Me.SetStorePath.Size = New System.Drawing.Size(30, 22)
        Me.SetStorePath.TabIndex = 2
        Me.SetStorePath.Text = "..."
        Me.SetStorePath.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 17)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Backup path"
        '
        'CDRStorepath
        '
        Me.CDRStorepath.Location = New System.Drawing.Point(115, 45)
        Me.CDRStorepath.Name = "CDRStorepath"
        Me.CDRStorepath.Size = New System.Drawing.Size(160, 20)
        Me.CDRStorepath.TabIndex = 4
        '
        'CDRSetStorePath
        '
        Me.CDRSetStorePath.Location = New System.Drawing.Point(280, 44)
        Me.CDRSetStorePath.Name = "CDRSetStorePath"
        Me.CDRSetStorePath.Size = New System.Drawing.Size(30, 22)
        Me.CDRSetStorePath.TabIndex = 5
        Me.CDRSetStorePath.Text = "..."
        Me.CDRSetStorePath.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Out dir"
        '
        'OUTDIR
        '
        Me.OUTDIR.Location = New System.Drawing.Point(115, 70)
        Me.OUTDIR.Name = "OUTDIR"
        Me.OUTDIR.Size = New System.Drawing.Size(190, 20)
        Me.OUTDIR.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Auto clear"
        '
        'AutoClear
        '
        Me.AutoClear.Location = New System.Drawing.Point(115, 95)
        Me.AutoClear.Name = "AutoClear"
        Me.AutoClear.Size = New System.Drawing.Size(60, 20)
        Me.AutoClear.TabIndex = 9
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TCRec)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.TCRPath)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.RESTCRPath)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.TCRTimeOut)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 425)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(320, 125)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Threat call recording"
        '
        'TCRec
        '
        Me.TCRec.Location = New System.Drawing.Point(10, 20)
        Me.TCRec.Name = "TCRec"
        Me.TCRec.Size = New System.Drawing.Size(300, 17)
        Me.TCRec.TabIndex = 0
        Me.TCRec.Text = "Threat call recording (TCR)"
        Me.TCRec.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 17)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Ticket folder"
        '
        'TCRPath
        '
        Me.TCRPath.Location = New System.Drawing.Point(115, 45)
        Me.TCRPath.Name = "TCRPath"
        Me.TCRPath.Size = New System.Drawing.Size(190, 20)
        Me.TCRPath.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 17)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Ticket path"
        '
        'RESTCRPath
        '
        Me.RESTCRPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RESTCRPath.Location = New System.Drawing.Point(115, 70)
        Me.RESTCRPath.Name = "RESTCRPath"
        Me.RESTCRPath.Size = New System.Drawing.Size(190, 20)
        Me.RESTCRPath.TabIndex = 4
        Me.RESTCRPath.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(10, 98)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 17)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Time-out (min)"
        '
        'TCRTimeOut
        '
        Me.TCRTimeOut.Location = New System.Drawing.Point(115, 95)
        Me.TCRTimeOut.Name = "TCRTimeOut"
        Me.TCRTimeOut.Size = New System.Drawing.Size(60, 20)
        Me.TCRTimeOut.TabIndex = 6
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.XMLNumber)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 555)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(320, 50)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Deleted calls"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 17)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "XML number"
        '
        'XMLNumber
        '
        Me.XMLNumber.Location = New System.Drawing.Point(115, 20)
        Me.XMLNumber.Name = "XMLNumber"
        Me.XMLNumber.Size = New System.Drawing.Size(190, 20)
        Me.XMLNumber.TabIndex = 1
        '
        'GroupBoxPCAP
        '
        Me.GroupBoxPCAP.Controls.Add(Me.Label12)
        Me.GroupBoxPCAP.Controls.Add(Me.NWDisk)
        Me.GroupBoxPCAP.Controls.Add(Me.AutoDetect)
        Me.GroupBoxPCAP.Controls.Add(Me.Label4)
        Me.GroupBoxPCAP.Controls.Add(Me.IPAddr)
        Me.GroupBoxPCAP.Controls.Add(Me.HTTPS)
        Me.GroupBoxPCAP.Controls.Add(Me.Label8)
        Me.GroupBoxPCAP.Controls.Add(Me.CFpath)
        Me.GroupBoxPCAP.Controls.Add(Me.Label13)
        Me.GroupBoxPCAP.Controls.Add(Me.CFuser)
        Me.GroupBoxPCAP.Controls.Add(Me.Label1)
        Me.GroupBoxPCAP.Controls.Add(Me.CFpass)
        Me.GroupBoxPCAP.Controls.Add(Me.Label23)
        Me.GroupBoxPCAP.Controls.Add(Me.REStorePath)
        Me.GroupBoxPCAP.Controls.Add(Me.Label11)
        Me.GroupBoxPCAP.Controls.Add(Me.ResPath)
        Me.GroupBoxPCAP.Controls.Add(Me.Button1)
        Me.GroupBoxPCAP.Controls.Add(Me.NWtest)
        Me.GroupBoxPCAP.Controls.Add(Me.Button2)
        Me.GroupBoxPCAP.Controls.Add(Me.pcapErr)
        Me.GroupBoxPCAP.Controls.Add(Me.ListBox1)
        Me.GroupBoxPCAP.Location = New System.Drawing.Point(340, 40)
        Me.GroupBoxPCAP.Name = "GroupBoxPCAP"
        Me.GroupBoxPCAP.Size = New System.Drawing.Size(320, 285)
        Me.GroupBoxPCAP.TabIndex = 9
        Me.GroupBoxPCAP.TabStop = False
        Me.GroupBoxPCAP.Text = "Capture folder (PCAP)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Disk"
        '
        'NWDisk
        '
        Me.NWDisk.Location = New System.Drawing.Point(115, 20)
        Me.NWDisk.Name = "NWDisk"
        Me.NWDisk.Size = New System.Drawing.Size(120, 20)
        Me.NWDisk.TabIndex = 1
        '
        'AutoDetect
        '
        Me.AutoDetect.Location = New System.Drawing.Point(245, 21)
        Me.AutoDetect.Name = "AutoDetect"
        Me.AutoDetect.Size = New System.Drawing.Size(65, 17)
        Me.AutoDetect.TabIndex = 2
        Me.AutoDetect.Text = "Auto"
        Me.AutoDetect.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "IP address"
        '
        'IPAddr
        '
        Me.IPAddr.Location = New System.Drawing.Point(115, 45)
        Me.IPAddr.Name = "IPAddr"
        Me.IPAddr.Size = New System.Drawing.Size(120, 20)
        Me.IPAddr.TabIndex = 4
        '
        'HTTPS
        '
        Me.HTTPS.Location = New System.Drawing.Point(245, 46)
        Me.HTTPS.Name = "HTTPS"
        Me.HTTPS.Size = New System.Drawing.Size(65, 17)
        Me.HTTPS.TabIndex = 5
        Me.HTTPS.Text = "https"
        Me.HTTPS.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "PCAP folder"
        '
        'CFpath
        '
        Me.CFpath.Location = New System.Drawing.Point(115, 70)
        Me.CFpath.Name = "CFpath"
        Me.CFpath.Size = New System.Drawing.Size(190, 20)
        Me.CFpath.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "User"
        '
        'CFuser
        '
        Me.CFuser.Location = New System.Drawing.Point(115, 95)
        Me.CFuser.Name = "CFuser"
        Me.CFuser.Size = New System.Drawing.Size(190, 20)
        Me.CFuser.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Password"
        '
        'CFpass
        '
        Me.CFpass.Location = New System.Drawing.Point(115, 120)
        Me.CFpass.Name = "CFpass"
        Me.CFpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CFpass.Size = New System.Drawing.Size(190, 20)
        Me.CFpass.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 17)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Restore path"
        '
        'REStorePath
        '
        Me.REStorePath.Location = New System.Drawing.Point(115, 145)
        Me.REStorePath.Name = "REStorePath"
        Me.REStorePath.Size = New System.Drawing.Size(190, 20)
        Me.REStorePath.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 17)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "PCAP path"
        '
        'ResPath
        '
        Me.ResPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ResPath.Location = New System.Drawing.Point(115, 170)
        Me.ResPath.Name = "ResPath"
        Me.ResPath.Size = New System.Drawing.Size(190, 20)
        Me.ResPath.TabIndex = 15
        Me.ResPath.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 194)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NWtest
        '
        Me.NWtest.Location = New System.Drawing.Point(75, 198)
        Me.NWtest.Name = "NWtest"
        Me.NWtest.Size = New System.Drawing.Size(40, 17)
        Me.NWtest.TabIndex = 17
        Me.NWtest.Text = "-"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 222)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "List"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'pcapErr
        '
        Me.pcapErr.Location = New System.Drawing.Point(75, 226)
        Me.pcapErr.Name = "pcapErr"
        Me.pcapErr.Size = New System.Drawing.Size(40, 17)
        Me.pcapErr.TabIndex = 19
        Me.pcapErr.Text = "-"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(115, 196)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(195, 82)
        Me.ListBox1.TabIndex = 20
        '
        'GroupBoxCDR
        '
        Me.GroupBoxCDR.Controls.Add(Me.Label30)
        Me.GroupBoxCDR.Controls.Add(Me.CDRNWDisk)
        Me.GroupBoxCDR.Controls.Add(Me.CDRAutoDetect)
        Me.GroupBoxCDR.Controls.Add(Me.Label24)
        Me.GroupBoxCDR.Controls.Add(Me.CDRIPAddr)
        Me.GroupBoxCDR.Controls.Add(Me.CDRHTTPS)
        Me.GroupBoxCDR.Controls.Add(Me.Label27)
        Me.GroupBoxCDR.Controls.Add(Me.CFCDR)
        Me.GroupBoxCDR.Controls.Add(Me.Label26)
        Me.GroupBoxCDR.Controls.Add(Me.CDRCFuser)
        Me.GroupBoxCDR.Controls.Add(Me.Label28)
        Me.GroupBoxCDR.Controls.Add(Me.CDRCFpass)
        Me.GroupBoxCDR.Controls.Add(Me.Label29)
        Me.GroupBoxCDR.Controls.Add(Me.CDRREStorePath)
        Me.GroupBoxCDR.Controls.Add(Me.Label5)
        Me.GroupBoxCDR.Controls.Add(Me.CDRPath)
        Me.GroupBoxCDR.Controls.Add(Me.Button3)
        Me.GroupBoxCDR.Controls.Add(Me.CDRerr)
        Me.GroupBoxCDR.Controls.Add(Me.ListBox2)
        Me.GroupBoxCDR.Location = New System.Drawing.Point(340, 330)
        Me.GroupBoxCDR.Name = "GroupBoxCDR"
        Me.GroupBoxCDR.Size = New System.Drawing.Size(320, 260)
        Me.GroupBoxCDR.TabIndex = 10
        Me.GroupBoxCDR.TabStop = False
        Me.GroupBoxCDR.Text = "CDR folder"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(10, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 17)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Disk"
        '
        'CDRNWDisk
        '
        Me.CDRNWDisk.Location = New System.Drawing.Point(115, 20)
        Me.CDRNWDisk.Name = "CDRNWDisk"
        Me.CDRNWDisk.Size = New System.Drawing.Size(120, 20)
        Me.CDRNWDisk.TabIndex = 1
        '
        'CDRAutoDetect
        '
        Me.CDRAutoDetect.Location = New System.Drawing.Point(245, 21)
        Me.CDRAutoDetect.Name = "CDRAutoDetect"
        Me.CDRAutoDetect.Size = New System.Drawing.Size(65, 17)
        Me.CDRAutoDetect.TabIndex = 2
        Me.CDRAutoDetect.Text = "Auto"
        Me.CDRAutoDetect.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 17)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "IP address"
        '
        'CDRIPAddr
        '
        Me.CDRIPAddr.Location = New System.Drawing.Point(115, 45)
        Me.CDRIPAddr.Name = "CDRIPAddr"
        Me.CDRIPAddr.Size = New System.Drawing.Size(120, 20)
        Me.CDRIPAddr.TabIndex = 4
        '
        'CDRHTTPS
        '
        Me.CDRHTTPS.Location = New System.Drawing.Point(245, 46)
        Me.CDRHTTPS.Name = "CDRHTTPS"
        Me.CDRHTTPS.Size = New System.Drawing.Size(65, 17)
        Me.CDRHTTPS.TabIndex = 5
        Me.CDRHTTPS.Text = "https"
        Me.CDRHTTPS.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 73)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 17)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "CDR folder"
        '
        'CFCDR
        '
        Me.CFCDR.Location = New System.Drawing.Point(115, 70)
        Me.CFCDR.Name = "CFCDR"
        Me.CFCDR.Size = New System.Drawing.Size(190, 20)
        Me.CFCDR.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 98)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 17)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "User"
        '
        'CDRCFuser
        '
        Me.CDRCFuser.Location = New System.Drawing.Point(115, 95)
        Me.CDRCFuser.Name = "CDRCFuser"
        Me.CDRCFuser.Size = New System.Drawing.Size(190, 20)
        Me.CDRCFuser.TabIndex = 9
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 123)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 17)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Password"
        '
        'CDRCFpass
        '
        Me.CDRCFpass.Location = New System.Drawing.Point(115, 120)
        Me.CDRCFpass.Name = "CDRCFpass"
        Me.CDRCFpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.CDRCFpass.Size = New System.Drawing.Size(190, 20)
        Me.CDRCFpass.TabIndex = 11
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(10, 148)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 17)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Restore path"
        '
        'CDRREStorePath
        '
        Me.CDRREStorePath.Location = New System.Drawing.Point(115, 145)
        Me.CDRREStorePath.Name = "CDRREStorePath"
        Me.CDRREStorePath.Size = New System.Drawing.Size(190, 20)
        Me.CDRREStorePath.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "CDR path"
        '
        'CDRPath
        '
        Me.CDRPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CDRPath.Location = New System.Drawing.Point(115, 170)
        Me.CDRPath.Name = "CDRPath"
        Me.CDRPath.Size = New System.Drawing.Size(190, 20)
        Me.CDRPath.TabIndex = 15
        Me.CDRPath.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(10, 194)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "List"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CDRerr
        '
        Me.CDRerr.Location = New System.Drawing.Point(75, 198)
        Me.CDRerr.Name = "CDRerr"
        Me.CDRerr.Size = New System.Drawing.Size(40, 17)
        Me.CDRerr.TabIndex = 17
        Me.CDRerr.Text = "-"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(115, 196)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(195, 56)
        Me.ListBox2.TabIndex = 18
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.emailAccount)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.emailServer)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.emailPassword)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TrunkAccess)
        Me.GroupBox2.Location = New System.Drawing.Point(340, 595)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 125)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-mail and trunk"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "E-mail account"
        '
        'emailAccount
        '
        Me.emailAccount.Location = New System.Drawing.Point(115, 20)
        Me.emailAccount.Name = "emailAccount"
        Me.emailAccount.Size = New System.Drawing.Size(190, 20)
        Me.emailAccount.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 17)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "E-mail server"
        '
        'emailServer
        '
        Me.emailServer.Location = New System.Drawing.Point(115, 45)
        Me.emailServer.Name = "emailServer"
        Me.emailServer.Size = New System.Drawing.Size(190, 20)
        Me.emailServer.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 73)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 17)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "E-mail password"
        '
        'emailPassword
        '
        Me.emailPassword.Location = New System.Drawing.Point(115, 70)
        Me.emailPassword.Name = "emailPassword"
        Me.emailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.emailPassword.Size = New System.Drawing.Size(190, 20)
        Me.emailPassword.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 17)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Trunk access"
        '
        'TrunkAccess
        '
        Me.TrunkAccess.Location = New System.Drawing.Point(115, 95)
        Me.TrunkAccess.Name = "TrunkAccess"
        Me.TrunkAccess.Size = New System.Drawing.Size(60, 20)
        Me.TrunkAccess.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.PBXip)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.PBXsoap)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.PBXuser)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.PBXpassw)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.AgentGRP)
        Me.GroupBox3.Controls.Add(Me.PBXhttps)
        Me.GroupBox3.Location = New System.Drawing.Point(670, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 175)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PBX"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(10, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "PBX address"
        '
        'PBXip
        '
        Me.PBXip.Location = New System.Drawing.Point(115, 20)
        Me.PBXip.Name = "PBXip"
        Me.PBXip.Size = New System.Drawing.Size(190, 20)
        Me.PBXip.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(10, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 17)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "SOAP path"
        '
        'PBXsoap
        '
        Me.PBXsoap.Location = New System.Drawing.Point(115, 45)
        Me.PBXsoap.Name = "PBXsoap"
        Me.PBXsoap.Size = New System.Drawing.Size(190, 20)
        Me.PBXsoap.TabIndex = 3
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 17)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "PBX user"
        '
        'PBXuser
        '
        Me.PBXuser.Location = New System.Drawing.Point(115, 70)
        Me.PBXuser.Name = "PBXuser"
        Me.PBXuser.Size = New System.Drawing.Size(190, 20)
        Me.PBXuser.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 98)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 17)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "PBX password"
        '
        'PBXpassw
        '
        Me.PBXpassw.Location = New System.Drawing.Point(115, 95)
        Me.PBXpassw.Name = "PBXpassw"
        Me.PBXpassw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PBXpassw.Size = New System.Drawing.Size(190, 20)
        Me.PBXpassw.TabIndex = 7
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 123)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 17)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Agent group"
        '
        'AgentGRP
        '
        Me.AgentGRP.Location = New System.Drawing.Point(115, 120)
        Me.AgentGRP.Name = "AgentGRP"
        Me.AgentGRP.Size = New System.Drawing.Size(190, 20)
        Me.AgentGRP.TabIndex = 9
        '
        'PBXhttps
        '
        Me.PBXhttps.Location = New System.Drawing.Point(115, 147)
        Me.PBXhttps.Name = "PBXhttps"
        Me.PBXhttps.Size = New System.Drawing.Size(100, 17)
        Me.PBXhttps.TabIndex = 10
        Me.PBXhttps.Text = "https"
        Me.PBXhttps.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.RepIPadr)
        Me.GroupBox1.Controls.Add(Me.RepHttps)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.RepPath)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.RepRes)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.RepUser)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.RepPW)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.DecKey)
        Me.GroupBox1.Controls.Add(Me.XMLcrypt)
        Me.GroupBox1.Controls.Add(Me.SwapIO)
        Me.GroupBox1.Controls.Add(Me.SwapInternal)
        Me.GroupBox1.Location = New System.Drawing.Point(670, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(320, 225)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Reporting"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Reporting address"
        '
        'RepIPadr
        '
        Me.RepIPadr.Location = New System.Drawing.Point(115, 20)
        Me.RepIPadr.Name = "RepIPadr"
        Me.RepIPadr.Size = New System.Drawing.Size(120, 20)
        Me.RepIPadr.TabIndex = 1
        '
        'RepHttps
        '
        Me.RepHttps.Location = New System.Drawing.Point(245, 21)
        Me.RepHttps.Name = "RepHttps"
        Me.RepHttps.Size = New System.Drawing.Size(65, 17)
        Me.RepHttps.TabIndex = 2
        Me.RepHttps.Text = "https"
        Me.RepHttps.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 17)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Report path"
        '
        'RepPath
        '
        Me.RepPath.Location = New System.Drawing.Point(115, 45)
        Me.RepPath.Name = "RepPath"
        Me.RepPath.Size = New System.Drawing.Size(190, 20)
        Me.RepPath.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 17)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Report URL"
        '
        'RepRes
        '
        Me.RepRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RepRes.Location = New System.Drawing.Point(115, 70)
        Me.RepRes.Name = "RepRes"
        Me.RepRes.Size = New System.Drawing.Size(190, 20)
        Me.RepRes.TabIndex = 6
        Me.RepRes.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 17)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Reporting user"
        '
        'RepUser
        '
        Me.RepUser.Location = New System.Drawing.Point(115, 95)
        Me.RepUser.Name = "RepUser"
        Me.RepUser.Size = New System.Drawing.Size(190, 20)
        Me.RepUser.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 123)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 17)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Reporting password"
        '
        'RepPW
        '
        Me.RepPW.Location = New System.Drawing.Point(115, 120)
        Me.RepPW.Name = "RepPW"
        Me.RepPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RepPW.Size = New System.Drawing.Size(190, 20)
        Me.RepPW.TabIndex = 10
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(10, 148)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(100, 17)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "Decryption key"
        '
        'DecKey
        '
        Me.DecKey.Location = New System.Drawing.Point(115, 145)
        Me.DecKey.Name = "DecKey"
        Me.DecKey.Size = New System.Drawing.Size(190, 20)
        Me.DecKey.TabIndex = 12
        '
        'XMLcrypt
        '
        Me.XMLcrypt.Checked = True
        Me.XMLcrypt.Location = New System.Drawing.Point(10, 172)
        Me.XMLcrypt.Name = "XMLcrypt"
        Me.XMLcrypt.Size = New System.Drawing.Size(150, 17)
        Me.XMLcrypt.TabIndex = 13
        Me.XMLcrypt.Text = "Encrypt XML"
        Me.XMLcrypt.UseVisualStyleBackColor = True
        '
        'SwapIO
        '
        Me.SwapIO.Location = New System.Drawing.Point(165, 172)
        Me.SwapIO.Name = "SwapIO"
        Me.SwapIO.Size = New System.Drawing.Size(150, 17)
        Me.SwapIO.TabIndex = 14
        Me.SwapIO.Text = "Swap in/out"
        Me.SwapIO.UseVisualStyleBackColor = True
        '
        'SwapInternal
        '
        Me.SwapInternal.Location = New System.Drawing.Point(10, 197)
        Me.SwapInternal.Name = "SwapInternal"
        Me.SwapInternal.Size = New System.Drawing.Size(150, 17)
        Me.SwapInternal.TabIndex = 15
        Me.SwapInternal.Text = "Swap internal"
        Me.SwapInternal.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.AppRadioTCP)
        Me.GroupBox4.Controls.Add(Me.AppRadioString)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.Controls.Add(Me.AppIPadr)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.AppPort)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.AppLstring)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.KeepAlive)
        Me.GroupBox4.Location = New System.Drawing.Point(670, 450)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 150)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "External application"
        '
        'AppRadioTCP
        '
        Me.AppRadioTCP.Location = New System.Drawing.Point(10, 20)
        Me.AppRadioTCP.Name = "AppRadioTCP"
        Me.AppRadioTCP.Size = New System.Drawing.Size(100, 17)
        Me.AppRadioTCP.TabIndex = 0
        Me.AppRadioTCP.Text = "TCP"
        Me.AppRadioTCP.UseVisualStyleBackColor = True
        '
        'AppRadioString
        '
        Me.AppRadioString.Checked = True
        Me.AppRadioString.Location = New System.Drawing.Point(115, 20)
        Me.AppRadioString.Name = "AppRadioString"
        Me.AppRadioString.Size = New System.Drawing.Size(100, 17)
        Me.AppRadioString.TabIndex = 1
        Me.AppRadioString.Text = "String"
        Me.AppRadioString.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 17)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "Application address"
        '
        'AppIPadr
        '
        Me.AppIPadr.Location = New System.Drawing.Point(115, 45)
        Me.AppIPadr.Name = "AppIPadr"
        Me.AppIPadr.Size = New System.Drawing.Size(190, 20)
        Me.AppIPadr.TabIndex = 3
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 17)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "Application port"
        '
        'AppPort
        '
        Me.AppPort.Location = New System.Drawing.Point(115, 70)
        Me.AppPort.Name = "AppPort"
        Me.AppPort.Size = New System.Drawing.Size(60, 20)
        Me.AppPort.TabIndex = 5
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 98)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 17)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Link string"
        '
        'AppLstring
        '
        Me.AppLstring.Location = New System.Drawing.Point(115, 95)
        Me.AppLstring.Name = "AppLstring"
        Me.AppLstring.Size = New System.Drawing.Size(190, 20)
        Me.AppLstring.TabIndex = 7
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 123)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(100, 17)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "Keep alive (s)"
        '
        'KeepAlive
        '
        Me.KeepAlive.Location = New System.Drawing.Point(115, 120)
        Me.KeepAlive.Name = "KeepAlive"
        Me.KeepAlive.Size = New System.Drawing.Size(60, 20)
        Me.KeepAlive.TabIndex = 9
        '
        'ToolTip1
        '
        Me.ToolTip1.SetToolTip(Me.SetupHeader, "drag to move the setup window")
        Me.ToolTip1.SetToolTip(Me.Button1, "test the capture, store and backup folders")
        Me.ToolTip1.SetToolTip(Me.Setup_Help, "Online help")
        '
        'Konfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 730)
        Me.Controls.Add(Me.ExitSave)
        Me.Controls.Add(Me.ExitNoSave)
        Me.Controls.Add(Me.Setup_Help)
        Me.Controls.Add(Me.SetupHeader)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.StorageGB)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBoxPCAP)
        Me.Controls.Add(Me.GroupBoxCDR)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Konfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Setup"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.StorageGB.ResumeLayout(False)
        Me.StorageGB.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBoxPCAP.ResumeLayout(False)
        Me.GroupBoxPCAP.PerformLayout()
        Me.GroupBoxCDR.ResumeLayout(False)
        Me.GroupBoxCDR.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents ExitNoSave As System.Windows.Forms.Button
    Friend WithEvents ExitSave As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Password As System.Windows.Forms.TextBox
    Friend WithEvents SetupHeader As System.Windows.Forms.Label
    Friend WithEvents WorkRec As System.Windows.Forms.RadioButton
    Friend WithEvents WorkPl As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NWtest As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents pcapErr As System.Windows.Forms.Label
    Friend WithEvents CDRerr As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents InTask As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CFuser As System.Windows.Forms.TextBox
    Friend WithEvents AutoClear As System.Windows.Forms.TextBox
    Friend WithEvents NWDisk As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SetStorePath As System.Windows.Forms.Button
    Friend WithEvents ResPath As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CFpath As System.Windows.Forms.TextBox
    Friend WithEvents CFpass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OUTDIR As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CDRPath As System.Windows.Forms.Label
    Friend WithEvents Storepath As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Syslog As System.Windows.Forms.CheckBox
    Friend WithEvents CFCDR As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HTTPS As System.Windows.Forms.CheckBox
    Friend WithEvents IPAddr As System.Windows.Forms.TextBox
    Friend WithEvents innoLic As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PlayerPW As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AutoDetect As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents REStorePath As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPCAP As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCDR As System.Windows.Forms.GroupBox
    Friend WithEvents CDRREStorePath As System.Windows.Forms.TextBox
    Friend WithEvents CDRCFuser As System.Windows.Forms.TextBox
    Friend WithEvents CDRIPAddr As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CDRAutoDetect As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CDRCFpass As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CDRNWDisk As System.Windows.Forms.TextBox
    Friend WithEvents CDRHTTPS As System.Windows.Forms.CheckBox
    Friend WithEvents CDRSetStorePath As System.Windows.Forms.Button
    Friend WithEvents CDRStorepath As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
