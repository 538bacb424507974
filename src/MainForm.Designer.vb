Partial Class MainForm
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.adjLevel2 = New System.Windows.Forms.TextBox()
        Me.adjLevel3 = New System.Windows.Forms.TextBox()
        Me.adjLevel4 = New System.Windows.Forms.TextBox()
        Me.adjLevel5 = New System.Windows.Forms.TextBox()
        Me.adjLevel6 = New System.Windows.Forms.TextBox()
        Me.adjLevel7 = New System.Windows.Forms.TextBox()
        Me.adjLevel8 = New System.Windows.Forms.TextBox()
        Me.adjLevel1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.delaySet8 = New System.Windows.Forms.TextBox()
        Me.widthSet8 = New System.Windows.Forms.TextBox()
        Me.dcOFF8 = New System.Windows.Forms.TextBox()
        Me.dcON8 = New System.Windows.Forms.TextBox()
        Me.burstCount8 = New System.Windows.Forms.TextBox()
        Me.syncTo8 = New System.Windows.Forms.ComboBox()
        Me.outputMode8 = New System.Windows.Forms.ComboBox()
        Me.channelMode8 = New System.Windows.Forms.ComboBox()
        Me.waitCount8 = New System.Windows.Forms.TextBox()
        Me.delaySet7 = New System.Windows.Forms.TextBox()
        Me.widthSet7 = New System.Windows.Forms.TextBox()
        Me.dcOFF7 = New System.Windows.Forms.TextBox()
        Me.dcON7 = New System.Windows.Forms.TextBox()
        Me.burstCount7 = New System.Windows.Forms.TextBox()
        Me.syncTo7 = New System.Windows.Forms.ComboBox()
        Me.outputMode7 = New System.Windows.Forms.ComboBox()
        Me.channelMode7 = New System.Windows.Forms.ComboBox()
        Me.waitCount7 = New System.Windows.Forms.TextBox()
        Me.delaySet6 = New System.Windows.Forms.TextBox()
        Me.widthSet6 = New System.Windows.Forms.TextBox()
        Me.dcOFF6 = New System.Windows.Forms.TextBox()
        Me.dcON6 = New System.Windows.Forms.TextBox()
        Me.burstCount6 = New System.Windows.Forms.TextBox()
        Me.syncTo6 = New System.Windows.Forms.ComboBox()
        Me.outputMode6 = New System.Windows.Forms.ComboBox()
        Me.channelMode6 = New System.Windows.Forms.ComboBox()
        Me.waitCount6 = New System.Windows.Forms.TextBox()
        Me.delaySet5 = New System.Windows.Forms.TextBox()
        Me.widthSet5 = New System.Windows.Forms.TextBox()
        Me.instList = New System.Windows.Forms.ComboBox()
        Me.RatenClock = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SystClockOutSet = New System.Windows.Forms.ComboBox()
        Me.SystRateSet = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SystRefClockSet = New System.Windows.Forms.ComboBox()
        Me.SystemGroup = New System.Windows.Forms.GroupBox()
        Me.SaveRecallSetGroup = New System.Windows.Forms.GroupBox()
        Me.recallMemoryBttn = New System.Windows.Forms.Button()
        Me.saveMemoryBttn = New System.Windows.Forms.Button()
        Me.SanitizeBttn = New System.Windows.Forms.Button()
        Me.FactoryResetBttn = New System.Windows.Forms.Button()
        Me.recallCombo = New System.Windows.Forms.ComboBox()
        Me.saveCombo = New System.Windows.Forms.ComboBox()
        Me.SystModeset = New System.Windows.Forms.GroupBox()
        Me.radioDC = New System.Windows.Forms.RadioButton()
        Me.RadioBURST = New System.Windows.Forms.RadioButton()
        Me.systBurstSet = New System.Windows.Forms.TextBox()
        Me.RadioSS = New System.Windows.Forms.RadioButton()
        Me.RadioNORM = New System.Windows.Forms.RadioButton()
        Me.systDCONset = New System.Windows.Forms.TextBox()
        Me.systDCOFFset = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.updateCount = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PulseCountSrc = New System.Windows.Forms.ComboBox()
        Me.CountONOFFBttn = New System.Windows.Forms.Button()
        Me.CountClear = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PulseCountDisp = New System.Windows.Forms.TextBox()
        Me.gateLogic = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dcOFF5 = New System.Windows.Forms.TextBox()
        Me.PulseCounter = New System.Windows.Forms.GroupBox()
        Me.GateGroup = New System.Windows.Forms.GroupBox()
        Me.retrigMode = New System.Windows.Forms.Button()
        Me.rearmBttn = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.gateMode = New System.Windows.Forms.ComboBox()
        Me.labelx = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GateThresLvl = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.burstCount5 = New System.Windows.Forms.TextBox()
        Me.syncTo5 = New System.Windows.Forms.ComboBox()
        Me.outputMode5 = New System.Windows.Forms.ComboBox()
        Me.channelMode5 = New System.Windows.Forms.ComboBox()
        Me.waitCount5 = New System.Windows.Forms.TextBox()
        Me.ConnectBttn = New System.Windows.Forms.Button()
        Me.dcON5 = New System.Windows.Forms.TextBox()
        Me.delaySet4 = New System.Windows.Forms.TextBox()
        Me.TrigEdge = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.trigMode = New System.Windows.Forms.ComboBox()
        Me.TriggerGroup = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TrigThresLvl = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.widthSet4 = New System.Windows.Forms.TextBox()
        Me.dcOFF4 = New System.Windows.Forms.TextBox()
        Me.dcON4 = New System.Windows.Forms.TextBox()
        Me.burstCount4 = New System.Windows.Forms.TextBox()
        Me.syncTo4 = New System.Windows.Forms.ComboBox()
        Me.outputMode4 = New System.Windows.Forms.ComboBox()
        Me.channelMode4 = New System.Windows.Forms.ComboBox()
        Me.waitCount4 = New System.Windows.Forms.TextBox()
        Me.delaySet3 = New System.Windows.Forms.TextBox()
        Me.widthSet3 = New System.Windows.Forms.TextBox()
        Me.dcOFF3 = New System.Windows.Forms.TextBox()
        Me.dcON3 = New System.Windows.Forms.TextBox()
        Me.burstCount3 = New System.Windows.Forms.TextBox()
        Me.syncTo3 = New System.Windows.Forms.ComboBox()
        Me.outputMode3 = New System.Windows.Forms.ComboBox()
        Me.channelMode3 = New System.Windows.Forms.ComboBox()
        Me.waitCount3 = New System.Windows.Forms.TextBox()
        Me.delaySet2 = New System.Windows.Forms.TextBox()
        Me.widthSet2 = New System.Windows.Forms.TextBox()
        Me.dcOFF2 = New System.Windows.Forms.TextBox()
        Me.dcON2 = New System.Windows.Forms.TextBox()
        Me.burstCount2 = New System.Windows.Forms.TextBox()
        Me.syncTo2 = New System.Windows.Forms.ComboBox()
        Me.outputMode2 = New System.Windows.Forms.ComboBox()
        Me.channelMode2 = New System.Windows.Forms.ComboBox()
        Me.waitCount2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.delaySet1 = New System.Windows.Forms.TextBox()
        Me.CH3 = New System.Windows.Forms.CheckBox()
        Me.widthSet1 = New System.Windows.Forms.TextBox()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.dcOFF1 = New System.Windows.Forms.TextBox()
        Me.RunStopBttn = New System.Windows.Forms.Button()
        Me.RefreshList = New System.Windows.Forms.Button()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MUXBox8 = New System.Windows.Forms.TextBox()
        Me.MUXBox7 = New System.Windows.Forms.TextBox()
        Me.MUXBox6 = New System.Windows.Forms.TextBox()
        Me.MUXBox5 = New System.Windows.Forms.TextBox()
        Me.MUXBox4 = New System.Windows.Forms.TextBox()
        Me.MUXBox3 = New System.Windows.Forms.TextBox()
        Me.MUXBox2 = New System.Windows.Forms.TextBox()
        Me.MUXBox1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.chGate2 = New System.Windows.Forms.ComboBox()
        Me.chGate3 = New System.Windows.Forms.ComboBox()
        Me.chGate4 = New System.Windows.Forms.ComboBox()
        Me.chGate5 = New System.Windows.Forms.ComboBox()
        Me.chGate6 = New System.Windows.Forms.ComboBox()
        Me.chGate7 = New System.Windows.Forms.ComboBox()
        Me.chGate8 = New System.Windows.Forms.ComboBox()
        Me.chGate1 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.dcON1 = New System.Windows.Forms.TextBox()
        Me.CH6 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CH7 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CH8 = New System.Windows.Forms.CheckBox()
        Me.burstCount1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.syncTo1 = New System.Windows.Forms.ComboBox()
        Me.outputMode1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.channelMode1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.waitCount1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GARNOTIXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GUIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.KeyLockBttn = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.mainformBaud = New System.Windows.Forms.ComboBox()
        Me.autoUpdate = New System.Windows.Forms.CheckBox()
        Me.UpdateDisplay = New System.Windows.Forms.Button()
        Me.RatenClock.SuspendLayout()
        Me.SystemGroup.SuspendLayout()
        Me.SaveRecallSetGroup.SuspendLayout()
        Me.SystModeset.SuspendLayout()
        Me.PulseCounter.SuspendLayout()
        Me.GateGroup.SuspendLayout()
        Me.TriggerGroup.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'adjLevel2
        '
        Me.adjLevel2.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel2.Location = New System.Drawing.Point(285, 68)
        Me.adjLevel2.Name = "adjLevel2"
        Me.adjLevel2.ReadOnly = True
        Me.adjLevel2.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel2.TabIndex = 107
        '
        'adjLevel3
        '
        Me.adjLevel3.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel3.Location = New System.Drawing.Point(285, 93)
        Me.adjLevel3.Name = "adjLevel3"
        Me.adjLevel3.ReadOnly = True
        Me.adjLevel3.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel3.TabIndex = 106
        '
        'adjLevel4
        '
        Me.adjLevel4.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel4.Location = New System.Drawing.Point(285, 118)
        Me.adjLevel4.Name = "adjLevel4"
        Me.adjLevel4.ReadOnly = True
        Me.adjLevel4.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel4.TabIndex = 105
        '
        'adjLevel5
        '
        Me.adjLevel5.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel5.Location = New System.Drawing.Point(285, 143)
        Me.adjLevel5.Name = "adjLevel5"
        Me.adjLevel5.ReadOnly = True
        Me.adjLevel5.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel5.TabIndex = 104
        '
        'adjLevel6
        '
        Me.adjLevel6.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel6.Location = New System.Drawing.Point(285, 168)
        Me.adjLevel6.Name = "adjLevel6"
        Me.adjLevel6.ReadOnly = True
        Me.adjLevel6.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel6.TabIndex = 103
        '
        'adjLevel7
        '
        Me.adjLevel7.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel7.Location = New System.Drawing.Point(285, 193)
        Me.adjLevel7.Name = "adjLevel7"
        Me.adjLevel7.ReadOnly = True
        Me.adjLevel7.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel7.TabIndex = 102
        '
        'adjLevel8
        '
        Me.adjLevel8.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel8.Location = New System.Drawing.Point(285, 218)
        Me.adjLevel8.Name = "adjLevel8"
        Me.adjLevel8.ReadOnly = True
        Me.adjLevel8.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel8.TabIndex = 101
        '
        'adjLevel1
        '
        Me.adjLevel1.BackColor = System.Drawing.SystemColors.Window
        Me.adjLevel1.Location = New System.Drawing.Point(285, 42)
        Me.adjLevel1.Name = "adjLevel1"
        Me.adjLevel1.ReadOnly = True
        Me.adjLevel1.Size = New System.Drawing.Size(40, 20)
        Me.adjLevel1.TabIndex = 99
        Me.adjLevel1.Text = "20.00"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(276, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 15)
        Me.Label21.TabIndex = 98
        Me.Label21.Text = "Adj Level"
        '
        'delaySet8
        '
        Me.delaySet8.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet8.Enabled = False
        Me.delaySet8.Location = New System.Drawing.Point(461, 219)
        Me.delaySet8.Name = "delaySet8"
        Me.delaySet8.ReadOnly = True
        Me.delaySet8.Size = New System.Drawing.Size(103, 20)
        Me.delaySet8.TabIndex = 97
        Me.delaySet8.Text = "12300000000000000"
        Me.delaySet8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet8
        '
        Me.widthSet8.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet8.Enabled = False
        Me.widthSet8.Location = New System.Drawing.Point(576, 219)
        Me.widthSet8.Name = "widthSet8"
        Me.widthSet8.ReadOnly = True
        Me.widthSet8.Size = New System.Drawing.Size(103, 20)
        Me.widthSet8.TabIndex = 96
        Me.widthSet8.Text = "12300000000000000"
        Me.widthSet8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF8
        '
        Me.dcOFF8.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF8.Enabled = False
        Me.dcOFF8.Location = New System.Drawing.Point(942, 218)
        Me.dcOFF8.Name = "dcOFF8"
        Me.dcOFF8.ReadOnly = True
        Me.dcOFF8.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF8.TabIndex = 95
        Me.dcOFF8.Text = "10000000"
        Me.dcOFF8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON8
        '
        Me.dcON8.BackColor = System.Drawing.SystemColors.Window
        Me.dcON8.Enabled = False
        Me.dcON8.Location = New System.Drawing.Point(874, 218)
        Me.dcON8.Name = "dcON8"
        Me.dcON8.ReadOnly = True
        Me.dcON8.Size = New System.Drawing.Size(62, 20)
        Me.dcON8.TabIndex = 94
        Me.dcON8.Text = "10000000"
        Me.dcON8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount8
        '
        Me.burstCount8.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount8.Enabled = False
        Me.burstCount8.Location = New System.Drawing.Point(787, 218)
        Me.burstCount8.Name = "burstCount8"
        Me.burstCount8.ReadOnly = True
        Me.burstCount8.Size = New System.Drawing.Size(62, 20)
        Me.burstCount8.TabIndex = 93
        Me.burstCount8.Text = "10000000"
        Me.burstCount8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo8
        '
        Me.syncTo8.Enabled = False
        Me.syncTo8.FormattingEnabled = True
        Me.syncTo8.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo8.Location = New System.Drawing.Point(141, 219)
        Me.syncTo8.Name = "syncTo8"
        Me.syncTo8.Size = New System.Drawing.Size(50, 21)
        Me.syncTo8.TabIndex = 92
        Me.syncTo8.Text = "CH B"
        '
        'outputMode8
        '
        Me.outputMode8.Enabled = False
        Me.outputMode8.FormattingEnabled = True
        Me.outputMode8.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode8.Location = New System.Drawing.Point(203, 219)
        Me.outputMode8.Name = "outputMode8"
        Me.outputMode8.Size = New System.Drawing.Size(55, 21)
        Me.outputMode8.TabIndex = 89
        Me.outputMode8.Text = "ADJ"
        '
        'channelMode8
        '
        Me.channelMode8.Enabled = False
        Me.channelMode8.FormattingEnabled = True
        Me.channelMode8.Location = New System.Drawing.Point(350, 219)
        Me.channelMode8.Name = "channelMode8"
        Me.channelMode8.Size = New System.Drawing.Size(95, 21)
        Me.channelMode8.TabIndex = 90
        Me.channelMode8.Text = "Single Shot"
        '
        'waitCount8
        '
        Me.waitCount8.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount8.Enabled = False
        Me.waitCount8.Location = New System.Drawing.Point(694, 218)
        Me.waitCount8.Name = "waitCount8"
        Me.waitCount8.ReadOnly = True
        Me.waitCount8.Size = New System.Drawing.Size(62, 20)
        Me.waitCount8.TabIndex = 91
        Me.waitCount8.Text = "10000000"
        Me.waitCount8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet7
        '
        Me.delaySet7.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet7.Enabled = False
        Me.delaySet7.Location = New System.Drawing.Point(461, 193)
        Me.delaySet7.Name = "delaySet7"
        Me.delaySet7.ReadOnly = True
        Me.delaySet7.Size = New System.Drawing.Size(103, 20)
        Me.delaySet7.TabIndex = 88
        Me.delaySet7.Text = "12300000000000000"
        Me.delaySet7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet7
        '
        Me.widthSet7.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet7.Enabled = False
        Me.widthSet7.Location = New System.Drawing.Point(576, 193)
        Me.widthSet7.Name = "widthSet7"
        Me.widthSet7.ReadOnly = True
        Me.widthSet7.Size = New System.Drawing.Size(103, 20)
        Me.widthSet7.TabIndex = 87
        Me.widthSet7.Text = "12300000000000000"
        Me.widthSet7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF7
        '
        Me.dcOFF7.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF7.Enabled = False
        Me.dcOFF7.Location = New System.Drawing.Point(942, 192)
        Me.dcOFF7.Name = "dcOFF7"
        Me.dcOFF7.ReadOnly = True
        Me.dcOFF7.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF7.TabIndex = 86
        Me.dcOFF7.Text = "10000000"
        Me.dcOFF7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON7
        '
        Me.dcON7.BackColor = System.Drawing.SystemColors.Window
        Me.dcON7.Enabled = False
        Me.dcON7.Location = New System.Drawing.Point(874, 192)
        Me.dcON7.Name = "dcON7"
        Me.dcON7.ReadOnly = True
        Me.dcON7.Size = New System.Drawing.Size(62, 20)
        Me.dcON7.TabIndex = 85
        Me.dcON7.Text = "10000000"
        Me.dcON7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount7
        '
        Me.burstCount7.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount7.Enabled = False
        Me.burstCount7.Location = New System.Drawing.Point(787, 192)
        Me.burstCount7.Name = "burstCount7"
        Me.burstCount7.ReadOnly = True
        Me.burstCount7.Size = New System.Drawing.Size(62, 20)
        Me.burstCount7.TabIndex = 84
        Me.burstCount7.Text = "10000000"
        Me.burstCount7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo7
        '
        Me.syncTo7.Enabled = False
        Me.syncTo7.FormattingEnabled = True
        Me.syncTo7.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo7.Location = New System.Drawing.Point(141, 193)
        Me.syncTo7.Name = "syncTo7"
        Me.syncTo7.Size = New System.Drawing.Size(50, 21)
        Me.syncTo7.TabIndex = 83
        Me.syncTo7.Text = "CH B"
        '
        'outputMode7
        '
        Me.outputMode7.Enabled = False
        Me.outputMode7.FormattingEnabled = True
        Me.outputMode7.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode7.Location = New System.Drawing.Point(203, 193)
        Me.outputMode7.Name = "outputMode7"
        Me.outputMode7.Size = New System.Drawing.Size(55, 21)
        Me.outputMode7.TabIndex = 80
        Me.outputMode7.Text = "TTL"
        '
        'channelMode7
        '
        Me.channelMode7.Enabled = False
        Me.channelMode7.FormattingEnabled = True
        Me.channelMode7.Location = New System.Drawing.Point(350, 193)
        Me.channelMode7.Name = "channelMode7"
        Me.channelMode7.Size = New System.Drawing.Size(95, 21)
        Me.channelMode7.TabIndex = 81
        Me.channelMode7.Text = "Single Shot"
        '
        'waitCount7
        '
        Me.waitCount7.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount7.Enabled = False
        Me.waitCount7.Location = New System.Drawing.Point(694, 192)
        Me.waitCount7.Name = "waitCount7"
        Me.waitCount7.ReadOnly = True
        Me.waitCount7.Size = New System.Drawing.Size(62, 20)
        Me.waitCount7.TabIndex = 82
        Me.waitCount7.Text = "10000000"
        Me.waitCount7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet6
        '
        Me.delaySet6.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet6.Enabled = False
        Me.delaySet6.Location = New System.Drawing.Point(461, 168)
        Me.delaySet6.Name = "delaySet6"
        Me.delaySet6.ReadOnly = True
        Me.delaySet6.Size = New System.Drawing.Size(103, 20)
        Me.delaySet6.TabIndex = 79
        Me.delaySet6.Text = "12300000000000000"
        Me.delaySet6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet6
        '
        Me.widthSet6.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet6.Enabled = False
        Me.widthSet6.Location = New System.Drawing.Point(576, 168)
        Me.widthSet6.Name = "widthSet6"
        Me.widthSet6.ReadOnly = True
        Me.widthSet6.Size = New System.Drawing.Size(103, 20)
        Me.widthSet6.TabIndex = 78
        Me.widthSet6.Text = "12300000000000000"
        Me.widthSet6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF6
        '
        Me.dcOFF6.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF6.Enabled = False
        Me.dcOFF6.Location = New System.Drawing.Point(942, 167)
        Me.dcOFF6.Name = "dcOFF6"
        Me.dcOFF6.ReadOnly = True
        Me.dcOFF6.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF6.TabIndex = 77
        Me.dcOFF6.Text = "10000000"
        Me.dcOFF6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON6
        '
        Me.dcON6.BackColor = System.Drawing.SystemColors.Window
        Me.dcON6.Enabled = False
        Me.dcON6.Location = New System.Drawing.Point(874, 167)
        Me.dcON6.Name = "dcON6"
        Me.dcON6.ReadOnly = True
        Me.dcON6.Size = New System.Drawing.Size(62, 20)
        Me.dcON6.TabIndex = 76
        Me.dcON6.Text = "10000000"
        Me.dcON6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount6
        '
        Me.burstCount6.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount6.Enabled = False
        Me.burstCount6.Location = New System.Drawing.Point(787, 167)
        Me.burstCount6.Name = "burstCount6"
        Me.burstCount6.ReadOnly = True
        Me.burstCount6.Size = New System.Drawing.Size(62, 20)
        Me.burstCount6.TabIndex = 75
        Me.burstCount6.Text = "10000000"
        Me.burstCount6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo6
        '
        Me.syncTo6.Enabled = False
        Me.syncTo6.FormattingEnabled = True
        Me.syncTo6.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo6.Location = New System.Drawing.Point(141, 168)
        Me.syncTo6.Name = "syncTo6"
        Me.syncTo6.Size = New System.Drawing.Size(50, 21)
        Me.syncTo6.TabIndex = 74
        Me.syncTo6.Text = "CH B"
        '
        'outputMode6
        '
        Me.outputMode6.Enabled = False
        Me.outputMode6.FormattingEnabled = True
        Me.outputMode6.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode6.Location = New System.Drawing.Point(203, 168)
        Me.outputMode6.Name = "outputMode6"
        Me.outputMode6.Size = New System.Drawing.Size(55, 21)
        Me.outputMode6.TabIndex = 71
        '
        'channelMode6
        '
        Me.channelMode6.Enabled = False
        Me.channelMode6.FormattingEnabled = True
        Me.channelMode6.Location = New System.Drawing.Point(350, 168)
        Me.channelMode6.Name = "channelMode6"
        Me.channelMode6.Size = New System.Drawing.Size(95, 21)
        Me.channelMode6.TabIndex = 72
        Me.channelMode6.Text = "Single Shot"
        '
        'waitCount6
        '
        Me.waitCount6.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount6.Enabled = False
        Me.waitCount6.Location = New System.Drawing.Point(694, 167)
        Me.waitCount6.Name = "waitCount6"
        Me.waitCount6.ReadOnly = True
        Me.waitCount6.Size = New System.Drawing.Size(62, 20)
        Me.waitCount6.TabIndex = 73
        Me.waitCount6.Text = "10000000"
        Me.waitCount6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet5
        '
        Me.delaySet5.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet5.Enabled = False
        Me.delaySet5.Location = New System.Drawing.Point(461, 143)
        Me.delaySet5.Name = "delaySet5"
        Me.delaySet5.ReadOnly = True
        Me.delaySet5.Size = New System.Drawing.Size(103, 20)
        Me.delaySet5.TabIndex = 70
        Me.delaySet5.Text = "12300000000000000"
        Me.delaySet5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet5
        '
        Me.widthSet5.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet5.Enabled = False
        Me.widthSet5.Location = New System.Drawing.Point(576, 143)
        Me.widthSet5.Name = "widthSet5"
        Me.widthSet5.ReadOnly = True
        Me.widthSet5.Size = New System.Drawing.Size(103, 20)
        Me.widthSet5.TabIndex = 69
        Me.widthSet5.Text = "12300000000000000"
        Me.widthSet5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'instList
        '
        Me.instList.FormattingEnabled = True
        Me.instList.Location = New System.Drawing.Point(61, 42)
        Me.instList.Name = "instList"
        Me.instList.Size = New System.Drawing.Size(127, 21)
        Me.instList.TabIndex = 73
        '
        'RatenClock
        '
        Me.RatenClock.Controls.Add(Me.Label11)
        Me.RatenClock.Controls.Add(Me.SystClockOutSet)
        Me.RatenClock.Controls.Add(Me.SystRateSet)
        Me.RatenClock.Controls.Add(Me.Label12)
        Me.RatenClock.Controls.Add(Me.Label20)
        Me.RatenClock.Controls.Add(Me.Label10)
        Me.RatenClock.Controls.Add(Me.SystRefClockSet)
        Me.RatenClock.Location = New System.Drawing.Point(458, 22)
        Me.RatenClock.Name = "RatenClock"
        Me.RatenClock.Size = New System.Drawing.Size(308, 90)
        Me.RatenClock.TabIndex = 70
        Me.RatenClock.TabStop = False
        Me.RatenClock.Text = "Rate and Clock"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(16, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 15)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Rate [T0]:"
        '
        'SystClockOutSet
        '
        Me.SystClockOutSet.FormattingEnabled = True
        Me.SystClockOutSet.Location = New System.Drawing.Point(226, 48)
        Me.SystClockOutSet.Name = "SystClockOutSet"
        Me.SystClockOutSet.Size = New System.Drawing.Size(74, 23)
        Me.SystClockOutSet.TabIndex = 69
        '
        'SystRateSet
        '
        Me.SystRateSet.BackColor = System.Drawing.SystemColors.Window
        Me.SystRateSet.Location = New System.Drawing.Point(83, 19)
        Me.SystRateSet.Name = "SystRateSet"
        Me.SystRateSet.ReadOnly = True
        Me.SystRateSet.Size = New System.Drawing.Size(103, 23)
        Me.SystRateSet.TabIndex = 56
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(163, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 15)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Clock Out:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(192, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 15)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "secs"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 15)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "Ref Clock:"
        '
        'SystRefClockSet
        '
        Me.SystRefClockSet.FormattingEnabled = True
        Me.SystRefClockSet.Location = New System.Drawing.Point(83, 46)
        Me.SystRefClockSet.Name = "SystRefClockSet"
        Me.SystRefClockSet.Size = New System.Drawing.Size(74, 23)
        Me.SystRefClockSet.TabIndex = 65
        '
        'SystemGroup
        '
        Me.SystemGroup.Controls.Add(Me.SaveRecallSetGroup)
        Me.SystemGroup.Controls.Add(Me.RatenClock)
        Me.SystemGroup.Controls.Add(Me.SystModeset)
        Me.SystemGroup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemGroup.Location = New System.Drawing.Point(15, 100)
        Me.SystemGroup.Name = "SystemGroup"
        Me.SystemGroup.Size = New System.Drawing.Size(1020, 135)
        Me.SystemGroup.TabIndex = 75
        Me.SystemGroup.TabStop = False
        Me.SystemGroup.Text = "System"
        '
        'SaveRecallSetGroup
        '
        Me.SaveRecallSetGroup.Controls.Add(Me.recallMemoryBttn)
        Me.SaveRecallSetGroup.Controls.Add(Me.saveMemoryBttn)
        Me.SaveRecallSetGroup.Controls.Add(Me.SanitizeBttn)
        Me.SaveRecallSetGroup.Controls.Add(Me.FactoryResetBttn)
        Me.SaveRecallSetGroup.Controls.Add(Me.recallCombo)
        Me.SaveRecallSetGroup.Controls.Add(Me.saveCombo)
        Me.SaveRecallSetGroup.Location = New System.Drawing.Point(772, 21)
        Me.SaveRecallSetGroup.Name = "SaveRecallSetGroup"
        Me.SaveRecallSetGroup.Size = New System.Drawing.Size(242, 91)
        Me.SaveRecallSetGroup.TabIndex = 86
        Me.SaveRecallSetGroup.TabStop = False
        Me.SaveRecallSetGroup.Text = "Save / Recall Settings"
        '
        'recallMemoryBttn
        '
        Me.recallMemoryBttn.Location = New System.Drawing.Point(16, 55)
        Me.recallMemoryBttn.Name = "recallMemoryBttn"
        Me.recallMemoryBttn.Size = New System.Drawing.Size(58, 25)
        Me.recallMemoryBttn.TabIndex = 7
        Me.recallMemoryBttn.Text = "RECALL"
        Me.recallMemoryBttn.UseVisualStyleBackColor = True
        '
        'saveMemoryBttn
        '
        Me.saveMemoryBttn.Location = New System.Drawing.Point(16, 26)
        Me.saveMemoryBttn.Name = "saveMemoryBttn"
        Me.saveMemoryBttn.Size = New System.Drawing.Size(58, 25)
        Me.saveMemoryBttn.TabIndex = 6
        Me.saveMemoryBttn.Text = "SAVE"
        Me.saveMemoryBttn.UseVisualStyleBackColor = True
        '
        'SanitizeBttn
        '
        Me.SanitizeBttn.Location = New System.Drawing.Point(134, 54)
        Me.SanitizeBttn.Name = "SanitizeBttn"
        Me.SanitizeBttn.Size = New System.Drawing.Size(91, 25)
        Me.SanitizeBttn.TabIndex = 5
        Me.SanitizeBttn.Text = "Sanitize Device"
        Me.SanitizeBttn.UseVisualStyleBackColor = True
        '
        'FactoryResetBttn
        '
        Me.FactoryResetBttn.Location = New System.Drawing.Point(134, 26)
        Me.FactoryResetBttn.Name = "FactoryResetBttn"
        Me.FactoryResetBttn.Size = New System.Drawing.Size(91, 25)
        Me.FactoryResetBttn.TabIndex = 4
        Me.FactoryResetBttn.Text = "Factory Reset"
        Me.FactoryResetBttn.UseVisualStyleBackColor = True
        '
        'recallCombo
        '
        Me.recallCombo.FormattingEnabled = True
        Me.recallCombo.Location = New System.Drawing.Point(77, 56)
        Me.recallCombo.Name = "recallCombo"
        Me.recallCombo.Size = New System.Drawing.Size(37, 23)
        Me.recallCombo.TabIndex = 3
        Me.recallCombo.Text = "16"
        '
        'saveCombo
        '
        Me.saveCombo.FormattingEnabled = True
        Me.saveCombo.Location = New System.Drawing.Point(77, 27)
        Me.saveCombo.Name = "saveCombo"
        Me.saveCombo.Size = New System.Drawing.Size(37, 23)
        Me.saveCombo.TabIndex = 1
        '
        'SystModeset
        '
        Me.SystModeset.Controls.Add(Me.radioDC)
        Me.SystModeset.Controls.Add(Me.RadioBURST)
        Me.SystModeset.Controls.Add(Me.systBurstSet)
        Me.SystModeset.Controls.Add(Me.RadioSS)
        Me.SystModeset.Controls.Add(Me.RadioNORM)
        Me.SystModeset.Controls.Add(Me.systDCONset)
        Me.SystModeset.Controls.Add(Me.systDCOFFset)
        Me.SystModeset.Controls.Add(Me.Label14)
        Me.SystModeset.Location = New System.Drawing.Point(20, 21)
        Me.SystModeset.Name = "SystModeset"
        Me.SystModeset.Size = New System.Drawing.Size(425, 90)
        Me.SystModeset.TabIndex = 64
        Me.SystModeset.TabStop = False
        Me.SystModeset.Text = "Mode"
        '
        'radioDC
        '
        Me.radioDC.AutoSize = True
        Me.radioDC.Location = New System.Drawing.Point(145, 48)
        Me.radioDC.Name = "radioDC"
        Me.radioDC.Size = New System.Drawing.Size(122, 19)
        Me.radioDC.TabIndex = 66
        Me.radioDC.TabStop = True
        Me.radioDC.Text = "DUTY CYCLE [ON]"
        Me.radioDC.UseVisualStyleBackColor = True
        '
        'RadioBURST
        '
        Me.RadioBURST.AutoSize = True
        Me.RadioBURST.Location = New System.Drawing.Point(145, 22)
        Me.RadioBURST.Name = "RadioBURST"
        Me.RadioBURST.Size = New System.Drawing.Size(64, 19)
        Me.RadioBURST.TabIndex = 65
        Me.RadioBURST.TabStop = True
        Me.RadioBURST.Text = "BURST"
        Me.RadioBURST.UseVisualStyleBackColor = True
        '
        'systBurstSet
        '
        Me.systBurstSet.BackColor = System.Drawing.SystemColors.Window
        Me.systBurstSet.Location = New System.Drawing.Point(209, 19)
        Me.systBurstSet.Name = "systBurstSet"
        Me.systBurstSet.ReadOnly = True
        Me.systBurstSet.Size = New System.Drawing.Size(55, 23)
        Me.systBurstSet.TabIndex = 58
        '
        'RadioSS
        '
        Me.RadioSS.AutoSize = True
        Me.RadioSS.Location = New System.Drawing.Point(16, 48)
        Me.RadioSS.Name = "RadioSS"
        Me.RadioSS.Size = New System.Drawing.Size(101, 19)
        Me.RadioSS.TabIndex = 64
        Me.RadioSS.TabStop = True
        Me.RadioSS.Text = "SINGLE SHOT"
        Me.RadioSS.UseVisualStyleBackColor = True
        '
        'RadioNORM
        '
        Me.RadioNORM.AutoSize = True
        Me.RadioNORM.Location = New System.Drawing.Point(16, 22)
        Me.RadioNORM.Name = "RadioNORM"
        Me.RadioNORM.Size = New System.Drawing.Size(76, 19)
        Me.RadioNORM.TabIndex = 63
        Me.RadioNORM.TabStop = True
        Me.RadioNORM.Text = "NORMAL"
        Me.RadioNORM.UseVisualStyleBackColor = True
        '
        'systDCONset
        '
        Me.systDCONset.BackColor = System.Drawing.SystemColors.Window
        Me.systDCONset.Location = New System.Drawing.Point(267, 46)
        Me.systDCONset.Name = "systDCONset"
        Me.systDCONset.ReadOnly = True
        Me.systDCONset.Size = New System.Drawing.Size(55, 23)
        Me.systDCONset.TabIndex = 60
        '
        'systDCOFFset
        '
        Me.systDCOFFset.BackColor = System.Drawing.SystemColors.Window
        Me.systDCOFFset.Location = New System.Drawing.Point(361, 46)
        Me.systDCOFFset.Name = "systDCOFFset"
        Me.systDCOFFset.ReadOnly = True
        Me.systDCOFFset.Size = New System.Drawing.Size(55, 23)
        Me.systDCOFFset.TabIndex = 62
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(325, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 15)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "[OFF]:"
        '
        'updateCount
        '
        Me.updateCount.Location = New System.Drawing.Point(180, 66)
        Me.updateCount.Name = "updateCount"
        Me.updateCount.Size = New System.Drawing.Size(75, 24)
        Me.updateCount.TabIndex = 75
        Me.updateCount.Text = "UPDATE"
        Me.updateCount.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 13)
        Me.Label24.TabIndex = 64
        Me.Label24.Text = "Logic:"
        '
        'PulseCountSrc
        '
        Me.PulseCountSrc.FormattingEnabled = True
        Me.PulseCountSrc.Location = New System.Drawing.Point(261, 33)
        Me.PulseCountSrc.Name = "PulseCountSrc"
        Me.PulseCountSrc.Size = New System.Drawing.Size(71, 21)
        Me.PulseCountSrc.TabIndex = 74
        '
        'CountONOFFBttn
        '
        Me.CountONOFFBttn.Location = New System.Drawing.Point(22, 30)
        Me.CountONOFFBttn.Name = "CountONOFFBttn"
        Me.CountONOFFBttn.Size = New System.Drawing.Size(108, 22)
        Me.CountONOFFBttn.TabIndex = 73
        Me.CountONOFFBttn.Text = "DISABLE COUNT"
        Me.CountONOFFBttn.UseVisualStyleBackColor = True
        '
        'CountClear
        '
        Me.CountClear.Location = New System.Drawing.Point(261, 66)
        Me.CountClear.Name = "CountClear"
        Me.CountClear.Size = New System.Drawing.Size(79, 24)
        Me.CountClear.TabIndex = 72
        Me.CountClear.Text = "CLEAR"
        Me.CountClear.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(183, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 13)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "Count Source:"
        '
        'PulseCountDisp
        '
        Me.PulseCountDisp.BackColor = System.Drawing.SystemColors.Window
        Me.PulseCountDisp.Location = New System.Drawing.Point(97, 68)
        Me.PulseCountDisp.Name = "PulseCountDisp"
        Me.PulseCountDisp.ReadOnly = True
        Me.PulseCountDisp.Size = New System.Drawing.Size(76, 20)
        Me.PulseCountDisp.TabIndex = 68
        '
        'gateLogic
        '
        Me.gateLogic.FormattingEnabled = True
        Me.gateLogic.Items.AddRange(New Object() {"ACTIVE LOW", "ACTIVE HIGH"})
        Me.gateLogic.Location = New System.Drawing.Point(54, 65)
        Me.gateLogic.Name = "gateLogic"
        Me.gateLogic.Size = New System.Drawing.Size(106, 21)
        Me.gateLogic.TabIndex = 65
        Me.gateLogic.Text = "ACTIVE LOW"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 15)
        Me.Label25.TabIndex = 83
        Me.Label25.Text = "Port:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Current Count:"
        '
        'dcOFF5
        '
        Me.dcOFF5.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF5.Enabled = False
        Me.dcOFF5.Location = New System.Drawing.Point(942, 142)
        Me.dcOFF5.Name = "dcOFF5"
        Me.dcOFF5.ReadOnly = True
        Me.dcOFF5.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF5.TabIndex = 68
        Me.dcOFF5.Text = "10000000"
        Me.dcOFF5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PulseCounter
        '
        Me.PulseCounter.Controls.Add(Me.updateCount)
        Me.PulseCounter.Controls.Add(Me.PulseCountSrc)
        Me.PulseCounter.Controls.Add(Me.CountONOFFBttn)
        Me.PulseCounter.Controls.Add(Me.CountClear)
        Me.PulseCounter.Controls.Add(Me.Label22)
        Me.PulseCounter.Controls.Add(Me.PulseCountDisp)
        Me.PulseCounter.Controls.Add(Me.Label13)
        Me.PulseCounter.Location = New System.Drawing.Point(780, 243)
        Me.PulseCounter.Name = "PulseCounter"
        Me.PulseCounter.Size = New System.Drawing.Size(343, 97)
        Me.PulseCounter.TabIndex = 82
        Me.PulseCounter.TabStop = False
        Me.PulseCounter.Text = "Pulse Counter"
        '
        'GateGroup
        '
        Me.GateGroup.Controls.Add(Me.retrigMode)
        Me.GateGroup.Controls.Add(Me.rearmBttn)
        Me.GateGroup.Controls.Add(Me.Label30)
        Me.GateGroup.Controls.Add(Me.gateLogic)
        Me.GateGroup.Controls.Add(Me.gateMode)
        Me.GateGroup.Controls.Add(Me.Label24)
        Me.GateGroup.Controls.Add(Me.labelx)
        Me.GateGroup.Controls.Add(Me.Label19)
        Me.GateGroup.Controls.Add(Me.GateThresLvl)
        Me.GateGroup.Controls.Add(Me.Label18)
        Me.GateGroup.Location = New System.Drawing.Point(294, 243)
        Me.GateGroup.Name = "GateGroup"
        Me.GateGroup.Size = New System.Drawing.Size(435, 97)
        Me.GateGroup.TabIndex = 81
        Me.GateGroup.TabStop = False
        Me.GateGroup.Text = "Gate"
        '
        'retrigMode
        '
        Me.retrigMode.Location = New System.Drawing.Point(376, 23)
        Me.retrigMode.Name = "retrigMode"
        Me.retrigMode.Size = New System.Drawing.Size(39, 27)
        Me.retrigMode.TabIndex = 69
        Me.retrigMode.Text = "ON"
        Me.retrigMode.UseVisualStyleBackColor = True
        Me.retrigMode.Visible = False
        '
        'rearmBttn
        '
        Me.rearmBttn.Location = New System.Drawing.Point(296, 53)
        Me.rearmBttn.Name = "rearmBttn"
        Me.rearmBttn.Size = New System.Drawing.Size(120, 36)
        Me.rearmBttn.TabIndex = 68
        Me.rearmBttn.Text = "REARM"
        Me.rearmBttn.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(294, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 13)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "Retrigger Mode"
        Me.Label30.Visible = False
        '
        'gateMode
        '
        Me.gateMode.FormattingEnabled = True
        Me.gateMode.Items.AddRange(New Object() {"DISABLED", "PULSE INHIBIT", "OUTPUT INHIBIT", "Ch PULSE INHIBIT", "Ch OUTPUT INHIBIT"})
        Me.gateMode.Location = New System.Drawing.Point(54, 30)
        Me.gateMode.Name = "gateMode"
        Me.gateMode.Size = New System.Drawing.Size(203, 21)
        Me.gateMode.TabIndex = 55
        Me.gateMode.Text = "DISABLED"
        '
        'labelx
        '
        Me.labelx.AutoSize = True
        Me.labelx.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labelx.Location = New System.Drawing.Point(12, 33)
        Me.labelx.Name = "labelx"
        Me.labelx.Size = New System.Drawing.Size(42, 15)
        Me.labelx.TabIndex = 54
        Me.labelx.Text = "Mode:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(163, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 15)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Level:"
        '
        'GateThresLvl
        '
        Me.GateThresLvl.BackColor = System.Drawing.SystemColors.Window
        Me.GateThresLvl.Location = New System.Drawing.Point(204, 66)
        Me.GateThresLvl.Name = "GateThresLvl"
        Me.GateThresLvl.ReadOnly = True
        Me.GateThresLvl.Size = New System.Drawing.Size(40, 20)
        Me.GateThresLvl.TabIndex = 60
        Me.GateThresLvl.Text = "15.00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(246, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "V"
        '
        'burstCount5
        '
        Me.burstCount5.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount5.Enabled = False
        Me.burstCount5.Location = New System.Drawing.Point(787, 142)
        Me.burstCount5.Name = "burstCount5"
        Me.burstCount5.ReadOnly = True
        Me.burstCount5.Size = New System.Drawing.Size(62, 20)
        Me.burstCount5.TabIndex = 66
        Me.burstCount5.Text = "10000000"
        Me.burstCount5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo5
        '
        Me.syncTo5.Enabled = False
        Me.syncTo5.FormattingEnabled = True
        Me.syncTo5.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo5.Location = New System.Drawing.Point(141, 143)
        Me.syncTo5.Name = "syncTo5"
        Me.syncTo5.Size = New System.Drawing.Size(50, 21)
        Me.syncTo5.TabIndex = 65
        Me.syncTo5.Text = "CH B"
        '
        'outputMode5
        '
        Me.outputMode5.Enabled = False
        Me.outputMode5.FormattingEnabled = True
        Me.outputMode5.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode5.Location = New System.Drawing.Point(203, 143)
        Me.outputMode5.Name = "outputMode5"
        Me.outputMode5.Size = New System.Drawing.Size(55, 21)
        Me.outputMode5.TabIndex = 62
        '
        'channelMode5
        '
        Me.channelMode5.Enabled = False
        Me.channelMode5.FormattingEnabled = True
        Me.channelMode5.Location = New System.Drawing.Point(350, 143)
        Me.channelMode5.Name = "channelMode5"
        Me.channelMode5.Size = New System.Drawing.Size(95, 21)
        Me.channelMode5.TabIndex = 63
        Me.channelMode5.Text = "Single Shot"
        '
        'waitCount5
        '
        Me.waitCount5.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount5.Enabled = False
        Me.waitCount5.Location = New System.Drawing.Point(694, 142)
        Me.waitCount5.Name = "waitCount5"
        Me.waitCount5.ReadOnly = True
        Me.waitCount5.Size = New System.Drawing.Size(62, 20)
        Me.waitCount5.TabIndex = 64
        Me.waitCount5.Text = "10000000"
        Me.waitCount5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConnectBttn
        '
        Me.ConnectBttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ConnectBttn.Location = New System.Drawing.Point(353, 40)
        Me.ConnectBttn.Name = "ConnectBttn"
        Me.ConnectBttn.Size = New System.Drawing.Size(87, 24)
        Me.ConnectBttn.TabIndex = 74
        Me.ConnectBttn.Text = "CONNECT"
        Me.ConnectBttn.UseVisualStyleBackColor = True
        '
        'dcON5
        '
        Me.dcON5.BackColor = System.Drawing.SystemColors.Window
        Me.dcON5.Enabled = False
        Me.dcON5.Location = New System.Drawing.Point(874, 142)
        Me.dcON5.Name = "dcON5"
        Me.dcON5.ReadOnly = True
        Me.dcON5.Size = New System.Drawing.Size(62, 20)
        Me.dcON5.TabIndex = 67
        Me.dcON5.Text = "10000000"
        Me.dcON5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet4
        '
        Me.delaySet4.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet4.Enabled = False
        Me.delaySet4.Location = New System.Drawing.Point(461, 118)
        Me.delaySet4.Name = "delaySet4"
        Me.delaySet4.ReadOnly = True
        Me.delaySet4.Size = New System.Drawing.Size(103, 20)
        Me.delaySet4.TabIndex = 61
        Me.delaySet4.Text = "12300000000000000"
        Me.delaySet4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrigEdge
        '
        Me.TrigEdge.FormattingEnabled = True
        Me.TrigEdge.Items.AddRange(New Object() {"RISING", "FALLING"})
        Me.TrigEdge.Location = New System.Drawing.Point(54, 66)
        Me.TrigEdge.Name = "TrigEdge"
        Me.TrigEdge.Size = New System.Drawing.Size(71, 23)
        Me.TrigEdge.TabIndex = 63
        Me.TrigEdge.Text = "RISING"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(13, 69)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 15)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "Logic:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(133, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 15)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Level:"
        '
        'trigMode
        '
        Me.trigMode.FormattingEnabled = True
        Me.trigMode.Items.AddRange(New Object() {"DISABLED", "TRIGGERED"})
        Me.trigMode.Location = New System.Drawing.Point(54, 30)
        Me.trigMode.Name = "trigMode"
        Me.trigMode.Size = New System.Drawing.Size(172, 23)
        Me.trigMode.TabIndex = 53
        Me.trigMode.Text = "DISABLED"
        '
        'TriggerGroup
        '
        Me.TriggerGroup.Controls.Add(Me.TrigEdge)
        Me.TriggerGroup.Controls.Add(Me.Label23)
        Me.TriggerGroup.Controls.Add(Me.Label17)
        Me.TriggerGroup.Controls.Add(Me.TrigThresLvl)
        Me.TriggerGroup.Controls.Add(Me.Label16)
        Me.TriggerGroup.Controls.Add(Me.trigMode)
        Me.TriggerGroup.Controls.Add(Me.Label15)
        Me.TriggerGroup.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TriggerGroup.Location = New System.Drawing.Point(15, 241)
        Me.TriggerGroup.Name = "TriggerGroup"
        Me.TriggerGroup.Size = New System.Drawing.Size(236, 99)
        Me.TriggerGroup.TabIndex = 76
        Me.TriggerGroup.TabStop = False
        Me.TriggerGroup.Text = "Trigger"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(212, 71)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 15)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "V"
        '
        'TrigThresLvl
        '
        Me.TrigThresLvl.BackColor = System.Drawing.SystemColors.Window
        Me.TrigThresLvl.Location = New System.Drawing.Point(171, 66)
        Me.TrigThresLvl.Name = "TrigThresLvl"
        Me.TrigThresLvl.ReadOnly = True
        Me.TrigThresLvl.Size = New System.Drawing.Size(40, 23)
        Me.TrigThresLvl.TabIndex = 57
        Me.TrigThresLvl.Text = "15.00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(13, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 15)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Mode:"
        '
        'widthSet4
        '
        Me.widthSet4.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet4.Enabled = False
        Me.widthSet4.Location = New System.Drawing.Point(576, 118)
        Me.widthSet4.Name = "widthSet4"
        Me.widthSet4.ReadOnly = True
        Me.widthSet4.Size = New System.Drawing.Size(103, 20)
        Me.widthSet4.TabIndex = 60
        Me.widthSet4.Text = "12300000000000000"
        Me.widthSet4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF4
        '
        Me.dcOFF4.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF4.Enabled = False
        Me.dcOFF4.Location = New System.Drawing.Point(942, 117)
        Me.dcOFF4.Name = "dcOFF4"
        Me.dcOFF4.ReadOnly = True
        Me.dcOFF4.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF4.TabIndex = 59
        Me.dcOFF4.Text = "10000000"
        Me.dcOFF4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON4
        '
        Me.dcON4.BackColor = System.Drawing.SystemColors.Window
        Me.dcON4.Enabled = False
        Me.dcON4.Location = New System.Drawing.Point(874, 117)
        Me.dcON4.Name = "dcON4"
        Me.dcON4.ReadOnly = True
        Me.dcON4.Size = New System.Drawing.Size(62, 20)
        Me.dcON4.TabIndex = 58
        Me.dcON4.Text = "10000000"
        Me.dcON4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount4
        '
        Me.burstCount4.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount4.Enabled = False
        Me.burstCount4.Location = New System.Drawing.Point(787, 117)
        Me.burstCount4.Name = "burstCount4"
        Me.burstCount4.ReadOnly = True
        Me.burstCount4.Size = New System.Drawing.Size(62, 20)
        Me.burstCount4.TabIndex = 57
        Me.burstCount4.Text = "10000000"
        Me.burstCount4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo4
        '
        Me.syncTo4.Enabled = False
        Me.syncTo4.FormattingEnabled = True
        Me.syncTo4.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo4.Location = New System.Drawing.Point(141, 118)
        Me.syncTo4.Name = "syncTo4"
        Me.syncTo4.Size = New System.Drawing.Size(50, 21)
        Me.syncTo4.TabIndex = 56
        Me.syncTo4.Text = "CH B"
        '
        'outputMode4
        '
        Me.outputMode4.Enabled = False
        Me.outputMode4.FormattingEnabled = True
        Me.outputMode4.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode4.Location = New System.Drawing.Point(203, 118)
        Me.outputMode4.Name = "outputMode4"
        Me.outputMode4.Size = New System.Drawing.Size(55, 21)
        Me.outputMode4.TabIndex = 53
        '
        'channelMode4
        '
        Me.channelMode4.Enabled = False
        Me.channelMode4.FormattingEnabled = True
        Me.channelMode4.Location = New System.Drawing.Point(350, 118)
        Me.channelMode4.Name = "channelMode4"
        Me.channelMode4.Size = New System.Drawing.Size(95, 21)
        Me.channelMode4.TabIndex = 54
        Me.channelMode4.Text = "Single Shot"
        '
        'waitCount4
        '
        Me.waitCount4.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount4.Enabled = False
        Me.waitCount4.Location = New System.Drawing.Point(694, 117)
        Me.waitCount4.Name = "waitCount4"
        Me.waitCount4.ReadOnly = True
        Me.waitCount4.Size = New System.Drawing.Size(62, 20)
        Me.waitCount4.TabIndex = 55
        Me.waitCount4.Text = "10000000"
        Me.waitCount4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet3
        '
        Me.delaySet3.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet3.Enabled = False
        Me.delaySet3.Location = New System.Drawing.Point(461, 93)
        Me.delaySet3.Name = "delaySet3"
        Me.delaySet3.ReadOnly = True
        Me.delaySet3.Size = New System.Drawing.Size(103, 20)
        Me.delaySet3.TabIndex = 52
        Me.delaySet3.Text = "12300000000000000"
        Me.delaySet3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet3
        '
        Me.widthSet3.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet3.Enabled = False
        Me.widthSet3.Location = New System.Drawing.Point(576, 93)
        Me.widthSet3.Name = "widthSet3"
        Me.widthSet3.ReadOnly = True
        Me.widthSet3.Size = New System.Drawing.Size(103, 20)
        Me.widthSet3.TabIndex = 51
        Me.widthSet3.Text = "12300000000000000"
        Me.widthSet3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF3
        '
        Me.dcOFF3.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF3.Enabled = False
        Me.dcOFF3.Location = New System.Drawing.Point(942, 92)
        Me.dcOFF3.Name = "dcOFF3"
        Me.dcOFF3.ReadOnly = True
        Me.dcOFF3.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF3.TabIndex = 50
        Me.dcOFF3.Text = "10000000"
        Me.dcOFF3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON3
        '
        Me.dcON3.BackColor = System.Drawing.SystemColors.Window
        Me.dcON3.Enabled = False
        Me.dcON3.Location = New System.Drawing.Point(874, 92)
        Me.dcON3.Name = "dcON3"
        Me.dcON3.ReadOnly = True
        Me.dcON3.Size = New System.Drawing.Size(62, 20)
        Me.dcON3.TabIndex = 49
        Me.dcON3.Text = "10000000"
        Me.dcON3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount3
        '
        Me.burstCount3.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount3.Enabled = False
        Me.burstCount3.Location = New System.Drawing.Point(787, 92)
        Me.burstCount3.Name = "burstCount3"
        Me.burstCount3.ReadOnly = True
        Me.burstCount3.Size = New System.Drawing.Size(62, 20)
        Me.burstCount3.TabIndex = 48
        Me.burstCount3.Text = "10000000"
        Me.burstCount3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo3
        '
        Me.syncTo3.Enabled = False
        Me.syncTo3.FormattingEnabled = True
        Me.syncTo3.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo3.Location = New System.Drawing.Point(141, 93)
        Me.syncTo3.Name = "syncTo3"
        Me.syncTo3.Size = New System.Drawing.Size(50, 21)
        Me.syncTo3.TabIndex = 47
        Me.syncTo3.Text = "CH B"
        '
        'outputMode3
        '
        Me.outputMode3.Enabled = False
        Me.outputMode3.FormattingEnabled = True
        Me.outputMode3.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode3.Location = New System.Drawing.Point(203, 93)
        Me.outputMode3.Name = "outputMode3"
        Me.outputMode3.Size = New System.Drawing.Size(55, 21)
        Me.outputMode3.TabIndex = 44
        '
        'channelMode3
        '
        Me.channelMode3.Enabled = False
        Me.channelMode3.FormattingEnabled = True
        Me.channelMode3.Location = New System.Drawing.Point(350, 93)
        Me.channelMode3.Name = "channelMode3"
        Me.channelMode3.Size = New System.Drawing.Size(95, 21)
        Me.channelMode3.TabIndex = 45
        Me.channelMode3.Text = "Single Shot"
        '
        'waitCount3
        '
        Me.waitCount3.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount3.Enabled = False
        Me.waitCount3.Location = New System.Drawing.Point(694, 92)
        Me.waitCount3.Name = "waitCount3"
        Me.waitCount3.ReadOnly = True
        Me.waitCount3.Size = New System.Drawing.Size(62, 20)
        Me.waitCount3.TabIndex = 46
        Me.waitCount3.Text = "10000000"
        Me.waitCount3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'delaySet2
        '
        Me.delaySet2.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet2.Enabled = False
        Me.delaySet2.Location = New System.Drawing.Point(461, 68)
        Me.delaySet2.Name = "delaySet2"
        Me.delaySet2.ReadOnly = True
        Me.delaySet2.Size = New System.Drawing.Size(103, 20)
        Me.delaySet2.TabIndex = 43
        Me.delaySet2.Text = "12300000000000000"
        Me.delaySet2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'widthSet2
        '
        Me.widthSet2.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet2.Enabled = False
        Me.widthSet2.Location = New System.Drawing.Point(576, 68)
        Me.widthSet2.Name = "widthSet2"
        Me.widthSet2.ReadOnly = True
        Me.widthSet2.Size = New System.Drawing.Size(103, 20)
        Me.widthSet2.TabIndex = 42
        Me.widthSet2.Text = "12300000000000000"
        Me.widthSet2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcOFF2
        '
        Me.dcOFF2.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF2.Enabled = False
        Me.dcOFF2.Location = New System.Drawing.Point(942, 67)
        Me.dcOFF2.Name = "dcOFF2"
        Me.dcOFF2.ReadOnly = True
        Me.dcOFF2.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF2.TabIndex = 41
        Me.dcOFF2.Text = "10000000"
        Me.dcOFF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dcON2
        '
        Me.dcON2.BackColor = System.Drawing.SystemColors.Window
        Me.dcON2.Enabled = False
        Me.dcON2.Location = New System.Drawing.Point(874, 67)
        Me.dcON2.Name = "dcON2"
        Me.dcON2.ReadOnly = True
        Me.dcON2.Size = New System.Drawing.Size(62, 20)
        Me.dcON2.TabIndex = 40
        Me.dcON2.Text = "10000000"
        Me.dcON2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'burstCount2
        '
        Me.burstCount2.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount2.Enabled = False
        Me.burstCount2.Location = New System.Drawing.Point(787, 67)
        Me.burstCount2.Name = "burstCount2"
        Me.burstCount2.ReadOnly = True
        Me.burstCount2.Size = New System.Drawing.Size(62, 20)
        Me.burstCount2.TabIndex = 39
        Me.burstCount2.Text = "10000000"
        Me.burstCount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'syncTo2
        '
        Me.syncTo2.Enabled = False
        Me.syncTo2.FormattingEnabled = True
        Me.syncTo2.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo2.Location = New System.Drawing.Point(141, 68)
        Me.syncTo2.Name = "syncTo2"
        Me.syncTo2.Size = New System.Drawing.Size(50, 21)
        Me.syncTo2.TabIndex = 38
        Me.syncTo2.Text = "CH B"
        '
        'outputMode2
        '
        Me.outputMode2.Enabled = False
        Me.outputMode2.FormattingEnabled = True
        Me.outputMode2.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode2.Location = New System.Drawing.Point(203, 68)
        Me.outputMode2.Name = "outputMode2"
        Me.outputMode2.Size = New System.Drawing.Size(55, 21)
        Me.outputMode2.TabIndex = 35
        '
        'channelMode2
        '
        Me.channelMode2.Enabled = False
        Me.channelMode2.FormattingEnabled = True
        Me.channelMode2.Location = New System.Drawing.Point(350, 68)
        Me.channelMode2.Name = "channelMode2"
        Me.channelMode2.Size = New System.Drawing.Size(95, 21)
        Me.channelMode2.TabIndex = 36
        Me.channelMode2.Text = "Single Shot"
        '
        'waitCount2
        '
        Me.waitCount2.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount2.Enabled = False
        Me.waitCount2.Location = New System.Drawing.Point(694, 67)
        Me.waitCount2.Name = "waitCount2"
        Me.waitCount2.ReadOnly = True
        Me.waitCount2.Size = New System.Drawing.Size(62, 20)
        Me.waitCount2.TabIndex = 37
        Me.waitCount2.Text = "10000000"
        Me.waitCount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Channel"
        '
        'CH1
        '
        Me.CH1.AutoSize = True
        Me.CH1.Enabled = False
        Me.CH1.Location = New System.Drawing.Point(27, 43)
        Me.CH1.Name = "CH1"
        Me.CH1.Size = New System.Drawing.Size(33, 17)
        Me.CH1.TabIndex = 2
        Me.CH1.Text = "A"
        Me.CH1.UseVisualStyleBackColor = True
        '
        'CH2
        '
        Me.CH2.AutoSize = True
        Me.CH2.Enabled = False
        Me.CH2.Location = New System.Drawing.Point(27, 68)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(33, 17)
        Me.CH2.TabIndex = 3
        Me.CH2.Text = "B"
        Me.CH2.UseVisualStyleBackColor = True
        '
        'delaySet1
        '
        Me.delaySet1.BackColor = System.Drawing.SystemColors.Window
        Me.delaySet1.Enabled = False
        Me.delaySet1.Location = New System.Drawing.Point(460, 43)
        Me.delaySet1.Name = "delaySet1"
        Me.delaySet1.ReadOnly = True
        Me.delaySet1.Size = New System.Drawing.Size(103, 20)
        Me.delaySet1.TabIndex = 34
        Me.delaySet1.Text = "12300000000000000"
        Me.delaySet1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH3
        '
        Me.CH3.AutoSize = True
        Me.CH3.Enabled = False
        Me.CH3.Location = New System.Drawing.Point(27, 94)
        Me.CH3.Name = "CH3"
        Me.CH3.Size = New System.Drawing.Size(33, 17)
        Me.CH3.TabIndex = 4
        Me.CH3.Text = "C"
        Me.CH3.UseVisualStyleBackColor = True
        '
        'widthSet1
        '
        Me.widthSet1.BackColor = System.Drawing.SystemColors.Window
        Me.widthSet1.Enabled = False
        Me.widthSet1.Location = New System.Drawing.Point(575, 43)
        Me.widthSet1.Name = "widthSet1"
        Me.widthSet1.ReadOnly = True
        Me.widthSet1.Size = New System.Drawing.Size(103, 20)
        Me.widthSet1.TabIndex = 33
        Me.widthSet1.Text = "12300000000000000"
        Me.widthSet1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH4
        '
        Me.CH4.AutoSize = True
        Me.CH4.Enabled = False
        Me.CH4.Location = New System.Drawing.Point(27, 119)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(34, 17)
        Me.CH4.TabIndex = 5
        Me.CH4.Text = "D"
        Me.CH4.UseVisualStyleBackColor = True
        '
        'dcOFF1
        '
        Me.dcOFF1.BackColor = System.Drawing.SystemColors.Window
        Me.dcOFF1.Enabled = False
        Me.dcOFF1.Location = New System.Drawing.Point(941, 42)
        Me.dcOFF1.Name = "dcOFF1"
        Me.dcOFF1.ReadOnly = True
        Me.dcOFF1.Size = New System.Drawing.Size(62, 20)
        Me.dcOFF1.TabIndex = 28
        Me.dcOFF1.Text = "10000000"
        Me.dcOFF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RunStopBttn
        '
        Me.RunStopBttn.BackColor = System.Drawing.SystemColors.Control
        Me.RunStopBttn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunStopBttn.Location = New System.Drawing.Point(1041, 109)
        Me.RunStopBttn.Name = "RunStopBttn"
        Me.RunStopBttn.Size = New System.Drawing.Size(82, 60)
        Me.RunStopBttn.TabIndex = 80
        Me.RunStopBttn.Text = "RUN"
        Me.RunStopBttn.UseVisualStyleBackColor = True
        '
        'RefreshList
        '
        Me.RefreshList.Location = New System.Drawing.Point(446, 40)
        Me.RefreshList.Name = "RefreshList"
        Me.RefreshList.Size = New System.Drawing.Size(139, 24)
        Me.RefreshList.TabIndex = 78
        Me.RefreshList.Text = "REFRESH PORT LIST"
        Me.RefreshList.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MUXBox8)
        Me.GroupBox3.Controls.Add(Me.MUXBox7)
        Me.GroupBox3.Controls.Add(Me.MUXBox6)
        Me.GroupBox3.Controls.Add(Me.MUXBox5)
        Me.GroupBox3.Controls.Add(Me.MUXBox4)
        Me.GroupBox3.Controls.Add(Me.MUXBox3)
        Me.GroupBox3.Controls.Add(Me.MUXBox2)
        Me.GroupBox3.Controls.Add(Me.MUXBox1)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.chGate2)
        Me.GroupBox3.Controls.Add(Me.chGate3)
        Me.GroupBox3.Controls.Add(Me.chGate4)
        Me.GroupBox3.Controls.Add(Me.chGate5)
        Me.GroupBox3.Controls.Add(Me.chGate6)
        Me.GroupBox3.Controls.Add(Me.chGate7)
        Me.GroupBox3.Controls.Add(Me.chGate8)
        Me.GroupBox3.Controls.Add(Me.chGate1)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.adjLevel2)
        Me.GroupBox3.Controls.Add(Me.adjLevel3)
        Me.GroupBox3.Controls.Add(Me.adjLevel4)
        Me.GroupBox3.Controls.Add(Me.adjLevel5)
        Me.GroupBox3.Controls.Add(Me.adjLevel6)
        Me.GroupBox3.Controls.Add(Me.adjLevel7)
        Me.GroupBox3.Controls.Add(Me.adjLevel8)
        Me.GroupBox3.Controls.Add(Me.adjLevel1)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.delaySet8)
        Me.GroupBox3.Controls.Add(Me.widthSet8)
        Me.GroupBox3.Controls.Add(Me.dcOFF8)
        Me.GroupBox3.Controls.Add(Me.dcON8)
        Me.GroupBox3.Controls.Add(Me.burstCount8)
        Me.GroupBox3.Controls.Add(Me.syncTo8)
        Me.GroupBox3.Controls.Add(Me.outputMode8)
        Me.GroupBox3.Controls.Add(Me.channelMode8)
        Me.GroupBox3.Controls.Add(Me.waitCount8)
        Me.GroupBox3.Controls.Add(Me.delaySet7)
        Me.GroupBox3.Controls.Add(Me.widthSet7)
        Me.GroupBox3.Controls.Add(Me.dcOFF7)
        Me.GroupBox3.Controls.Add(Me.dcON7)
        Me.GroupBox3.Controls.Add(Me.burstCount7)
        Me.GroupBox3.Controls.Add(Me.syncTo7)
        Me.GroupBox3.Controls.Add(Me.outputMode7)
        Me.GroupBox3.Controls.Add(Me.channelMode7)
        Me.GroupBox3.Controls.Add(Me.waitCount7)
        Me.GroupBox3.Controls.Add(Me.delaySet6)
        Me.GroupBox3.Controls.Add(Me.widthSet6)
        Me.GroupBox3.Controls.Add(Me.dcOFF6)
        Me.GroupBox3.Controls.Add(Me.dcON6)
        Me.GroupBox3.Controls.Add(Me.burstCount6)
        Me.GroupBox3.Controls.Add(Me.syncTo6)
        Me.GroupBox3.Controls.Add(Me.outputMode6)
        Me.GroupBox3.Controls.Add(Me.channelMode6)
        Me.GroupBox3.Controls.Add(Me.waitCount6)
        Me.GroupBox3.Controls.Add(Me.delaySet5)
        Me.GroupBox3.Controls.Add(Me.widthSet5)
        Me.GroupBox3.Controls.Add(Me.dcOFF5)
        Me.GroupBox3.Controls.Add(Me.dcON5)
        Me.GroupBox3.Controls.Add(Me.burstCount5)
        Me.GroupBox3.Controls.Add(Me.syncTo5)
        Me.GroupBox3.Controls.Add(Me.outputMode5)
        Me.GroupBox3.Controls.Add(Me.channelMode5)
        Me.GroupBox3.Controls.Add(Me.waitCount5)
        Me.GroupBox3.Controls.Add(Me.delaySet4)
        Me.GroupBox3.Controls.Add(Me.widthSet4)
        Me.GroupBox3.Controls.Add(Me.dcOFF4)
        Me.GroupBox3.Controls.Add(Me.dcON4)
        Me.GroupBox3.Controls.Add(Me.burstCount4)
        Me.GroupBox3.Controls.Add(Me.syncTo4)
        Me.GroupBox3.Controls.Add(Me.outputMode4)
        Me.GroupBox3.Controls.Add(Me.channelMode4)
        Me.GroupBox3.Controls.Add(Me.waitCount4)
        Me.GroupBox3.Controls.Add(Me.delaySet3)
        Me.GroupBox3.Controls.Add(Me.widthSet3)
        Me.GroupBox3.Controls.Add(Me.dcOFF3)
        Me.GroupBox3.Controls.Add(Me.dcON3)
        Me.GroupBox3.Controls.Add(Me.burstCount3)
        Me.GroupBox3.Controls.Add(Me.syncTo3)
        Me.GroupBox3.Controls.Add(Me.outputMode3)
        Me.GroupBox3.Controls.Add(Me.channelMode3)
        Me.GroupBox3.Controls.Add(Me.waitCount3)
        Me.GroupBox3.Controls.Add(Me.delaySet2)
        Me.GroupBox3.Controls.Add(Me.widthSet2)
        Me.GroupBox3.Controls.Add(Me.dcOFF2)
        Me.GroupBox3.Controls.Add(Me.dcON2)
        Me.GroupBox3.Controls.Add(Me.burstCount2)
        Me.GroupBox3.Controls.Add(Me.syncTo2)
        Me.GroupBox3.Controls.Add(Me.outputMode2)
        Me.GroupBox3.Controls.Add(Me.channelMode2)
        Me.GroupBox3.Controls.Add(Me.waitCount2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CH1)
        Me.GroupBox3.Controls.Add(Me.CH2)
        Me.GroupBox3.Controls.Add(Me.delaySet1)
        Me.GroupBox3.Controls.Add(Me.CH3)
        Me.GroupBox3.Controls.Add(Me.widthSet1)
        Me.GroupBox3.Controls.Add(Me.CH4)
        Me.GroupBox3.Controls.Add(Me.dcOFF1)
        Me.GroupBox3.Controls.Add(Me.CH5)
        Me.GroupBox3.Controls.Add(Me.dcON1)
        Me.GroupBox3.Controls.Add(Me.CH6)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.CH7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.CH8)
        Me.GroupBox3.Controls.Add(Me.burstCount1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.syncTo1)
        Me.GroupBox3.Controls.Add(Me.outputMode1)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.channelMode1)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.waitCount1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 357)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1135, 251)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Outputs"
        '
        'MUXBox8
        '
        Me.MUXBox8.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox8.Location = New System.Drawing.Point(86, 217)
        Me.MUXBox8.Name = "MUXBox8"
        Me.MUXBox8.ReadOnly = True
        Me.MUXBox8.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox8.TabIndex = 125
        Me.MUXBox8.Text = "0x80"
        Me.MUXBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox7
        '
        Me.MUXBox7.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox7.Location = New System.Drawing.Point(86, 192)
        Me.MUXBox7.Name = "MUXBox7"
        Me.MUXBox7.ReadOnly = True
        Me.MUXBox7.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox7.TabIndex = 124
        Me.MUXBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox6
        '
        Me.MUXBox6.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox6.Location = New System.Drawing.Point(86, 168)
        Me.MUXBox6.Name = "MUXBox6"
        Me.MUXBox6.ReadOnly = True
        Me.MUXBox6.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox6.TabIndex = 123
        Me.MUXBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox5
        '
        Me.MUXBox5.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox5.Location = New System.Drawing.Point(86, 142)
        Me.MUXBox5.Name = "MUXBox5"
        Me.MUXBox5.ReadOnly = True
        Me.MUXBox5.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox5.TabIndex = 122
        Me.MUXBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox4
        '
        Me.MUXBox4.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox4.Location = New System.Drawing.Point(86, 117)
        Me.MUXBox4.Name = "MUXBox4"
        Me.MUXBox4.ReadOnly = True
        Me.MUXBox4.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox4.TabIndex = 121
        Me.MUXBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox3
        '
        Me.MUXBox3.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox3.Location = New System.Drawing.Point(86, 92)
        Me.MUXBox3.Name = "MUXBox3"
        Me.MUXBox3.ReadOnly = True
        Me.MUXBox3.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox3.TabIndex = 120
        Me.MUXBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox2
        '
        Me.MUXBox2.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox2.Location = New System.Drawing.Point(86, 67)
        Me.MUXBox2.Name = "MUXBox2"
        Me.MUXBox2.ReadOnly = True
        Me.MUXBox2.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox2.TabIndex = 119
        Me.MUXBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MUXBox1
        '
        Me.MUXBox1.BackColor = System.Drawing.SystemColors.Window
        Me.MUXBox1.Location = New System.Drawing.Point(86, 43)
        Me.MUXBox1.Name = "MUXBox1"
        Me.MUXBox1.ReadOnly = True
        Me.MUXBox1.Size = New System.Drawing.Size(33, 20)
        Me.MUXBox1.TabIndex = 118
        Me.MUXBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(83, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 15)
        Me.Label29.TabIndex = 117
        Me.Label29.Text = "MUX"
        '
        'chGate2
        '
        Me.chGate2.Enabled = False
        Me.chGate2.FormattingEnabled = True
        Me.chGate2.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate2.Location = New System.Drawing.Point(1011, 67)
        Me.chGate2.Name = "chGate2"
        Me.chGate2.Size = New System.Drawing.Size(95, 21)
        Me.chGate2.TabIndex = 116
        '
        'chGate3
        '
        Me.chGate3.Enabled = False
        Me.chGate3.FormattingEnabled = True
        Me.chGate3.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate3.Location = New System.Drawing.Point(1011, 92)
        Me.chGate3.Name = "chGate3"
        Me.chGate3.Size = New System.Drawing.Size(95, 21)
        Me.chGate3.TabIndex = 115
        '
        'chGate4
        '
        Me.chGate4.Enabled = False
        Me.chGate4.FormattingEnabled = True
        Me.chGate4.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate4.Location = New System.Drawing.Point(1011, 117)
        Me.chGate4.Name = "chGate4"
        Me.chGate4.Size = New System.Drawing.Size(95, 21)
        Me.chGate4.TabIndex = 114
        '
        'chGate5
        '
        Me.chGate5.Enabled = False
        Me.chGate5.FormattingEnabled = True
        Me.chGate5.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate5.Location = New System.Drawing.Point(1011, 142)
        Me.chGate5.Name = "chGate5"
        Me.chGate5.Size = New System.Drawing.Size(95, 21)
        Me.chGate5.TabIndex = 113
        '
        'chGate6
        '
        Me.chGate6.Enabled = False
        Me.chGate6.FormattingEnabled = True
        Me.chGate6.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate6.Location = New System.Drawing.Point(1011, 167)
        Me.chGate6.Name = "chGate6"
        Me.chGate6.Size = New System.Drawing.Size(95, 21)
        Me.chGate6.TabIndex = 112
        '
        'chGate7
        '
        Me.chGate7.Enabled = False
        Me.chGate7.FormattingEnabled = True
        Me.chGate7.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate7.Location = New System.Drawing.Point(1011, 192)
        Me.chGate7.Name = "chGate7"
        Me.chGate7.Size = New System.Drawing.Size(95, 21)
        Me.chGate7.TabIndex = 111
        '
        'chGate8
        '
        Me.chGate8.Enabled = False
        Me.chGate8.FormattingEnabled = True
        Me.chGate8.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate8.Location = New System.Drawing.Point(1011, 218)
        Me.chGate8.Name = "chGate8"
        Me.chGate8.Size = New System.Drawing.Size(95, 21)
        Me.chGate8.TabIndex = 110
        '
        'chGate1
        '
        Me.chGate1.Enabled = False
        Me.chGate1.FormattingEnabled = True
        Me.chGate1.Items.AddRange(New Object() {"DIS", "PULS", "OUTP"})
        Me.chGate1.Location = New System.Drawing.Point(1011, 42)
        Me.chGate1.Name = "chGate1"
        Me.chGate1.Size = New System.Drawing.Size(95, 21)
        Me.chGate1.TabIndex = 109
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1016, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(81, 15)
        Me.Label28.TabIndex = 108
        Me.Label28.Text = "Channel Gate"
        '
        'CH5
        '
        Me.CH5.AutoSize = True
        Me.CH5.Enabled = False
        Me.CH5.Location = New System.Drawing.Point(27, 144)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(33, 17)
        Me.CH5.TabIndex = 6
        Me.CH5.Text = "E"
        Me.CH5.UseVisualStyleBackColor = True
        '
        'dcON1
        '
        Me.dcON1.BackColor = System.Drawing.SystemColors.Window
        Me.dcON1.Enabled = False
        Me.dcON1.Location = New System.Drawing.Point(873, 42)
        Me.dcON1.Name = "dcON1"
        Me.dcON1.ReadOnly = True
        Me.dcON1.Size = New System.Drawing.Size(62, 20)
        Me.dcON1.TabIndex = 27
        Me.dcON1.Text = "10000000"
        Me.dcON1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH6
        '
        Me.CH6.AutoSize = True
        Me.CH6.Enabled = False
        Me.CH6.Location = New System.Drawing.Point(27, 169)
        Me.CH6.Name = "CH6"
        Me.CH6.Size = New System.Drawing.Size(32, 17)
        Me.CH6.TabIndex = 7
        Me.CH6.Text = "F"
        Me.CH6.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(875, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "ON - Duty Cycle - OFF"
        '
        'CH7
        '
        Me.CH7.AutoSize = True
        Me.CH7.Enabled = False
        Me.CH7.Location = New System.Drawing.Point(27, 194)
        Me.CH7.Name = "CH7"
        Me.CH7.Size = New System.Drawing.Size(34, 17)
        Me.CH7.TabIndex = 8
        Me.CH7.Text = "G"
        Me.CH7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(785, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 15)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Burst Count"
        '
        'CH8
        '
        Me.CH8.AutoSize = True
        Me.CH8.Enabled = False
        Me.CH8.Location = New System.Drawing.Point(27, 219)
        Me.CH8.Name = "CH8"
        Me.CH8.Size = New System.Drawing.Size(34, 17)
        Me.CH8.TabIndex = 9
        Me.CH8.Text = "H"
        Me.CH8.UseVisualStyleBackColor = True
        '
        'burstCount1
        '
        Me.burstCount1.BackColor = System.Drawing.SystemColors.Window
        Me.burstCount1.Enabled = False
        Me.burstCount1.Location = New System.Drawing.Point(786, 42)
        Me.burstCount1.Name = "burstCount1"
        Me.burstCount1.ReadOnly = True
        Me.burstCount1.Size = New System.Drawing.Size(62, 20)
        Me.burstCount1.TabIndex = 23
        Me.burstCount1.Text = "10000000"
        Me.burstCount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(374, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Mode"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(146, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Sync"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(204, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Output"
        '
        'syncTo1
        '
        Me.syncTo1.Enabled = False
        Me.syncTo1.FormattingEnabled = True
        Me.syncTo1.Items.AddRange(New Object() {"T0", "CHA", "CHB"})
        Me.syncTo1.Location = New System.Drawing.Point(141, 43)
        Me.syncTo1.Name = "syncTo1"
        Me.syncTo1.Size = New System.Drawing.Size(50, 21)
        Me.syncTo1.TabIndex = 21
        Me.syncTo1.Text = "CH B"
        '
        'outputMode1
        '
        Me.outputMode1.Enabled = False
        Me.outputMode1.FormattingEnabled = True
        Me.outputMode1.Items.AddRange(New Object() {"TTL", "ADJ"})
        Me.outputMode1.Location = New System.Drawing.Point(203, 43)
        Me.outputMode1.Name = "outputMode1"
        Me.outputMode1.Size = New System.Drawing.Size(55, 21)
        Me.outputMode1.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(689, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Wait Count"
        '
        'channelMode1
        '
        Me.channelMode1.Enabled = False
        Me.channelMode1.FormattingEnabled = True
        Me.channelMode1.Location = New System.Drawing.Point(350, 43)
        Me.channelMode1.Name = "channelMode1"
        Me.channelMode1.Size = New System.Drawing.Size(95, 21)
        Me.channelMode1.TabIndex = 14
        Me.channelMode1.Text = "Single Shot"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(607, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 15)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Width (s)"
        '
        'waitCount1
        '
        Me.waitCount1.BackColor = System.Drawing.SystemColors.Window
        Me.waitCount1.Enabled = False
        Me.waitCount1.Location = New System.Drawing.Point(694, 42)
        Me.waitCount1.Name = "waitCount1"
        Me.waitCount1.ReadOnly = True
        Me.waitCount1.Size = New System.Drawing.Size(62, 20)
        Me.waitCount1.TabIndex = 17
        Me.waitCount1.Text = "10000000"
        Me.waitCount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(493, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 15)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Delay (s)"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ServiceModeToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1170, 24)
        Me.MenuStrip2.TabIndex = 85
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PortSettingsToolStripMenuItem, Me.UploadSettingsToolStripMenuItem, Me.DownloadSettingToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PortSettingsToolStripMenuItem
        '
        Me.PortSettingsToolStripMenuItem.Name = "PortSettingsToolStripMenuItem"
        Me.PortSettingsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PortSettingsToolStripMenuItem.Text = "Port Settings"
        '
        'UploadSettingsToolStripMenuItem
        '
        Me.UploadSettingsToolStripMenuItem.Name = "UploadSettingsToolStripMenuItem"
        Me.UploadSettingsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UploadSettingsToolStripMenuItem.Text = "Upload Settings"
        '
        'DownloadSettingToolStripMenuItem
        '
        Me.DownloadSettingToolStripMenuItem.Name = "DownloadSettingToolStripMenuItem"
        Me.DownloadSettingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DownloadSettingToolStripMenuItem.Text = "Download Setting"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GARNOTIXToolStripMenuItem, Me.DeviceToolStripMenuItem, Me.GUIToolStripMenuItem})
        Me.AboutToolStripMenuItem.Enabled = False
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GARNOTIXToolStripMenuItem
        '
        Me.GARNOTIXToolStripMenuItem.Name = "GARNOTIXToolStripMenuItem"
        Me.GARNOTIXToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.GARNOTIXToolStripMenuItem.Text = "GARNOTIX"
        '
        'DeviceToolStripMenuItem
        '
        Me.DeviceToolStripMenuItem.Name = "DeviceToolStripMenuItem"
        Me.DeviceToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.DeviceToolStripMenuItem.Text = "Device"
        '
        'GUIToolStripMenuItem
        '
        Me.GUIToolStripMenuItem.Name = "GUIToolStripMenuItem"
        Me.GUIToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.GUIToolStripMenuItem.Text = "GUI"
        '
        'ServiceModeToolStripMenuItem
        '
        Me.ServiceModeToolStripMenuItem.Enabled = False
        Me.ServiceModeToolStripMenuItem.Name = "ServiceModeToolStripMenuItem"
        Me.ServiceModeToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.ServiceModeToolStripMenuItem.Text = "Service Mode"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(352, 41)
        Me.ProgressBar.Maximum = 150
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(232, 23)
        Me.ProgressBar.Step = 1
        Me.ProgressBar.TabIndex = 71
        Me.ProgressBar.Visible = False
        '
        'KeyLockBttn
        '
        Me.KeyLockBttn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.KeyLockBttn.Location = New System.Drawing.Point(1041, 180)
        Me.KeyLockBttn.Name = "KeyLockBttn"
        Me.KeyLockBttn.Size = New System.Drawing.Size(82, 55)
        Me.KeyLockBttn.TabIndex = 79
        Me.KeyLockBttn.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("NewsGoth BT", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(1134, 622)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 10)
        Me.Label31.TabIndex = 86
        Me.Label31.Text = "RW"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(213, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 15)
        Me.Label32.TabIndex = 87
        Me.Label32.Text = "Baud:"
        '
        'mainformBaud
        '
        Me.mainformBaud.FormattingEnabled = True
        Me.mainformBaud.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "115200"})
        Me.mainformBaud.Location = New System.Drawing.Point(263, 42)
        Me.mainformBaud.Name = "mainformBaud"
        Me.mainformBaud.Size = New System.Drawing.Size(74, 21)
        Me.mainformBaud.TabIndex = 88
        Me.mainformBaud.Text = "115200"
        '
        'autoUpdate
        '
        Me.autoUpdate.AutoSize = True
        Me.autoUpdate.Location = New System.Drawing.Point(221, 75)
        Me.autoUpdate.Name = "autoUpdate"
        Me.autoUpdate.Size = New System.Drawing.Size(160, 17)
        Me.autoUpdate.TabIndex = 89
        Me.autoUpdate.Text = "Auto Update Device Display"
        Me.autoUpdate.UseVisualStyleBackColor = True
        Me.autoUpdate.Visible = False
        '
        'UpdateDisplay
        '
        Me.UpdateDisplay.Location = New System.Drawing.Point(389, 71)
        Me.UpdateDisplay.Name = "UpdateDisplay"
        Me.UpdateDisplay.Size = New System.Drawing.Size(120, 25)
        Me.UpdateDisplay.TabIndex = 90
        Me.UpdateDisplay.Text = "Update Display"
        Me.UpdateDisplay.UseVisualStyleBackColor = True
        Me.UpdateDisplay.Visible = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1170, 631)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.UpdateDisplay)
        Me.Controls.Add(Me.autoUpdate)
        Me.Controls.Add(Me.mainformBaud)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.instList)
        Me.Controls.Add(Me.SystemGroup)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PulseCounter)
        Me.Controls.Add(Me.GateGroup)
        Me.Controls.Add(Me.ConnectBttn)
        Me.Controls.Add(Me.TriggerGroup)
        Me.Controls.Add(Me.RunStopBttn)
        Me.Controls.Add(Me.RefreshList)
        Me.Controls.Add(Me.KeyLockBttn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.RatenClock.ResumeLayout(False)
        Me.RatenClock.PerformLayout()
        Me.SystemGroup.ResumeLayout(False)
        Me.SaveRecallSetGroup.ResumeLayout(False)
        Me.SystModeset.ResumeLayout(False)
        Me.SystModeset.PerformLayout()
        Me.PulseCounter.ResumeLayout(False)
        Me.PulseCounter.PerformLayout()
        Me.GateGroup.ResumeLayout(False)
        Me.GateGroup.PerformLayout()
        Me.TriggerGroup.ResumeLayout(False)
        Me.TriggerGroup.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
