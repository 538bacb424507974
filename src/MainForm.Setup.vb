' Sets up the main form for an instrument reached over a serial port. On load it lists the serial
' ports, gathers each kind of per-channel control into an indexed collection, and resets the
' display. Commands go out through SendData. GetSetting sends a query, then keeps the message loop
' running until readingDataComplete turns True or currTime reaches the progress bar maximum.
' ConnectBttnStat enables or disables controls depending on whether the port is open. The model
' routines fill the option lists and call setSyncOptions and setChannelTypes, which query each
' channel and narrow MinPeriod and the amplitude limits.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AddToCollection fills these in channel order, so item(1) is the channel 1 control.
    ''' Microsoft.VisualBasic.Collection is 1-based, and the For i = 1 To ChCount loops rely on
    ''' that.
    ''' </summary>
    Public AllChCheckBoxes As New Microsoft.VisualBasic.Collection
    Public AllSyncBoxes As New Microsoft.VisualBasic.Collection
    Public AllOutputBoxes As New Microsoft.VisualBasic.Collection
    Public AllModeBoxes As New Microsoft.VisualBasic.Collection
    Public AllDelayBoxes As New Microsoft.VisualBasic.Collection
    Public AllWidthBoxes As New Microsoft.VisualBasic.Collection
    Public AllWaitBoxes As New Microsoft.VisualBasic.Collection
    Public AllBurstBoxes As New Microsoft.VisualBasic.Collection
    Public AllDCONBoxes As New Microsoft.VisualBasic.Collection
    Public AllDCOFFBoxes As New Microsoft.VisualBasic.Collection
    Public AllAdjLvlBox As New Microsoft.VisualBasic.Collection
    Public AllCHGateBoxes As New Microsoft.VisualBasic.Collection
    Public AllCHMUXBoxes As New Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' SendData clears readingDataComplete and Acknowledge before each write. GetSetting's wait
    ''' loop ends as soon as readingDataComplete is True.
    ''' </summary>
    Public readingDataComplete As Boolean = False
    Public Acknowledge As Boolean = False
    Public Buffer As String = ""
    Public DUTRcvdData As String = ""

    Public serialBaud As String = "115200"
    Public serialParity As UInt16 = 0
    Public serialStop As String = "1"
    Public serialBits As String = "8"
    Public InitLoad As Boolean = True

    ''' <summary>
    ''' These limits are starting values only: setChannelTypes rewrites MinPeriod and Mod575Specific
    ''' lowers MaxCounters to 9999999.
    ''' </summary>
    Public MinTrigGateThres As Double = 0.2
    Public MaxTrigGateThres As Double = 15
    Public MinPeriod As Double = 0.00000005
    Public MaxPeriod As Double = 999.999995
    Public MaxCounters As UInt32 = 10000000
    Public MaxDelayWidth As Double = 999.99999999975
    Public MinWidth As Double = 0.00000001
    Public MinDelay As Double = 0.0

    ''' <summary>
    ''' Each array has an upper bound of 8, so indexes run 0 to 8. setChannelTypes writes only
    ''' indexes 1 to ChCount, so index 0 is not set there.
    ''' </summary>
    Public MinCHAmpl(8) As Double
    Public MaxCHAmpl(8) As Double

    Public deviceDelay As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    '----------------------------------------------
    'Form Load - get ports and set up the form
    '------------------------------------------

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.CenterToParent()
        Me.MaximizeBox = False
        GetAvailablePorts()
        ' AddToCollection runs here once. A second call would append another eight controls to
        ' each collection, giving a Count of 16.
        AddToCollection()
        ' Every collection holds eight controls. The loops in setSyncOptions, setChannelTypes and
        ' the model routines index from 1 to ChCount, so ChCount must not exceed 8.
        ChCount = 8

        ClearDisplay()
        PortSettingsToolStripMenuItem.Enabled = True
        ' Upload and download stay disabled until ConnectBttnStat finds the port open.
        UploadSettingsToolStripMenuItem.Enabled = False
        DownloadSettingToolStripMenuItem.Enabled = False

    End Sub
    '-----------------------------------------------
    'Open the port settings Dialog
    '-----------------------------------------------
    Private Sub PortSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortSettingsToolStripMenuItem.Click
        PortSetting.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Label25_Click(sender As Object, e As EventArgs) Handles Label25.Click
        PortSetting.ShowDialog()

    End Sub

    Private Sub Label32_Click(sender As Object, e As EventArgs) Handles Label32.Click
        PortSetting.ShowDialog()
    End Sub


    '----------------------------------------------------
    'Makes a pulldown list of available ports
    '----------------------------------------------------.
    Public Sub GetAvailablePorts()
        ' The list is rebuilt from scratch, so repeated refreshes do not duplicate port names. If
        ' no ports exist, the list stays empty and its text is left unchanged.
        instList.Items.Clear()
        For Each sPort As String In My.Computer.Ports.SerialPortNames
            instList.Items.Add(sPort)
        Next
        If instList.Items.Count > 0 Then
            instList.Text = instList.Items(0)
        End If
    End Sub
    Public Sub AddToCollection()
        AllChCheckBoxes.add(CH1)
        AllChCheckBoxes.add(CH2)
        AllChCheckBoxes.add(CH3)
        AllChCheckBoxes.add(CH4)
        AllChCheckBoxes.add(CH5)
        AllChCheckBoxes.add(CH6)
        AllChCheckBoxes.add(CH7)
        AllChCheckBoxes.add(CH8)
        AllModeBoxes.add(channelMode1)
        AllModeBoxes.add(channelMode2)
        AllModeBoxes.add(channelMode3)
        AllModeBoxes.add(channelMode4)
        AllModeBoxes.add(channelMode5)
        AllModeBoxes.add(channelMode6)
        AllModeBoxes.add(channelMode7)
        AllModeBoxes.add(channelMode8)
        AllOutputBoxes.add(outputMode1)
        AllOutputBoxes.add(outputMode2)
        AllOutputBoxes.add(outputMode3)
        AllOutputBoxes.add(outputMode4)
        AllOutputBoxes.add(outputMode5)
        AllOutputBoxes.add(outputMode6)
        AllOutputBoxes.add(outputMode7)
        AllOutputBoxes.add(outputMode8)
        AllAdjLvlBox.add(adjLevel1)
        AllAdjLvlBox.add(adjLevel2)
        AllAdjLvlBox.add(adjLevel3)
        AllAdjLvlBox.add(adjLevel4)
        AllAdjLvlBox.add(adjLevel5)
        AllAdjLvlBox.add(adjLevel6)
        AllAdjLvlBox.add(adjLevel7)
        AllAdjLvlBox.add(adjLevel8)
        AllSyncBoxes.add(syncTo1)
        AllSyncBoxes.add(syncTo2)
        AllSyncBoxes.add(syncTo3)
        AllSyncBoxes.add(syncTo4)
        AllSyncBoxes.add(syncTo5)
        AllSyncBoxes.add(syncTo6)
        AllSyncBoxes.add(syncTo7)
        AllSyncBoxes.add(syncTo8)
        AllDelayBoxes.add(delaySet1)
        AllDelayBoxes.add(delaySet2)
        AllDelayBoxes.add(delaySet3)
        AllDelayBoxes.add(delaySet4)
        AllDelayBoxes.add(delaySet5)
        AllDelayBoxes.add(delaySet6)
        AllDelayBoxes.add(delaySet7)
        AllDelayBoxes.add(delaySet8)
        AllWidthBoxes.add(widthSet1)
        AllWidthBoxes.add(widthSet2)
        AllWidthBoxes.add(widthSet3)
        AllWidthBoxes.add(widthSet4)
        AllWidthBoxes.add(widthSet5)
        AllWidthBoxes.add(widthSet6)
        AllWidthBoxes.add(widthSet7)
        AllWidthBoxes.add(widthSet8)
        AllWaitBoxes.add(waitCount1)
        AllWaitBoxes.add(waitCount2)
        AllWaitBoxes.add(waitCount3)
        AllWaitBoxes.add(waitCount4)
        AllWaitBoxes.add(waitCount5)
        AllWaitBoxes.add(waitCount6)
        AllWaitBoxes.add(waitCount7)
        AllWaitBoxes.add(waitCount8)
        AllBurstBoxes.add(burstCount1)
        AllBurstBoxes.add(burstCount2)
        AllBurstBoxes.add(burstCount3)
        AllBurstBoxes.add(burstCount4)
        AllBurstBoxes.add(burstCount5)
        AllBurstBoxes.add(burstCount6)
        AllBurstBoxes.add(burstCount7)
        AllBurstBoxes.add(burstCount8)
        AllDCONBoxes.add(dcON1)
        AllDCONBoxes.add(dcON2)
        AllDCONBoxes.add(dcON3)
        AllDCONBoxes.add(dcON4)
        AllDCONBoxes.add(dcON5)
        AllDCONBoxes.add(dcON6)
        AllDCONBoxes.add(dcON7)
        AllDCONBoxes.add(dcON8)
        AllDCOFFBoxes.add(dcOFF1)
        AllDCOFFBoxes.add(dcOFF2)
        AllDCOFFBoxes.add(dcOFF3)
        AllDCOFFBoxes.add(dcOFF4)
        AllDCOFFBoxes.add(dcOFF5)
        AllDCOFFBoxes.add(dcOFF6)
        AllDCOFFBoxes.add(dcOFF7)
        AllDCOFFBoxes.add(dcOFF8)
        AllCHGateBoxes.add(chGate1)
        AllCHGateBoxes.add(chGate2)
        AllCHGateBoxes.add(chGate3)
        AllCHGateBoxes.add(chGate4)
        AllCHGateBoxes.add(chGate5)
        AllCHGateBoxes.add(chGate6)
        AllCHGateBoxes.add(chGate7)
        AllCHGateBoxes.add(chGate8)
        AllCHMUXBoxes.add(MUXBox1)
        AllCHMUXBoxes.add(MUXBox2)
        AllCHMUXBoxes.add(MUXBox3)
        AllCHMUXBoxes.add(MUXBox4)
        AllCHMUXBoxes.add(MUXBox5)
        AllCHMUXBoxes.add(MUXBox6)
        AllCHMUXBoxes.add(MUXBox7)
        AllCHMUXBoxes.add(MUXBox8)
    End Sub
    ''' <summary>
    ''' Sends the query and blocks the caller until a reply is flagged or currTime reaches
    ''' ProgressBar.Maximum. Returns "timedout" when currTime has reached 5, otherwise indata.
    ''' </summary>
    Public Function GetSetting(queryCmd As String) As String
        Dim repstring As String
        SendData(queryCmd)
        Timer.Enabled = True
        ' currTime and the bar restart at zero for each query. The bar is shown only while
        ' devModel is empty.
        currTime = 0
        ProgressBar.Value = 0
        If devModel = "" Then
            ProgressBar.Visible = True
        End If
        ' Both conditions are tested on every pass. DoEvents lets pending messages run while this
        ' method blocks the UI thread, including those from the Timer just enabled, so other event
        ' handlers can run during the wait.
        Do Until readingDataComplete = True Or currTime >= ProgressBar.Maximum

            My.Application.DoEvents()
            ProgressBar.Value = currTime
        Loop

        Timer.Enabled = False
        ProgressBar.Visible = False
        ' Example: with a bar maximum of 5, a timeout leaves currTime at 5 and returns "timedout".
        ' A reply flagged at currTime 3 returns indata.
        If currTime >= 5 Then
            repstring = "timedout"
        Else
            repstring = indata
        End If
        Return repstring

    End Function

    Public Sub SendData(cmdString As String)

        ' Buffer is cleared even when the port is closed, but the flags are reset only when a
        ' write happens. With a closed port, GetSetting ends according to the earlier
        ' readingDataComplete value or the timeout.
        Buffer = ""
        If SerialPort.IsOpen = True Then
            readingDataComplete = False
            Acknowledge = False
            ' Each command is terminated with CR LF here, so callers pass the bare command text.
            cmdString = cmdString & vbCrLf
            SerialPort.Write(cmdString)
        End If

    End Sub

    ''' <summary>
    ''' Call this after the port is opened or closed. When the port is open, unread input is
    ''' discarded before ReadDevSetting runs, and port selection and baud stay locked while
    ''' connected.
    ''' </summary>
    Public Sub ConnectBttnStat()

        If SerialPort.IsOpen Then
            SerialPort.DiscardInBuffer()
            ConnectBttn.Text = "DISCONNECT"
            instList.Enabled = False
            mainformBaud.Enabled = False
            RefreshList.Enabled = False
            AboutToolStripMenuItem.Enabled = True
            ServiceModeToolStripMenuItem.Enabled = True
            PortSettingsToolStripMenuItem.Enabled = False
            UploadSettingsToolStripMenuItem.Enabled = True
            DownloadSettingToolStripMenuItem.Enabled = True
            autoUpdate.Visible = True
            UpdateDisplay.Visible = True
            ReadDevSetting()
        Else
            ConnectBttn.Text = "CONNECT"
            instList.Enabled = True
            mainformBaud.Enabled = True
            RefreshList.Enabled = True
            AboutToolStripMenuItem.Enabled = False
            ServiceModeToolStripMenuItem.Enabled = False
            PortSettingsToolStripMenuItem.Enabled = True
            UploadSettingsToolStripMenuItem.Enabled = False
            DownloadSettingToolStripMenuItem.Enabled = False
            autoUpdate.Visible = False
            UpdateDisplay.Visible = False
            ClearDisplay()

        End If
        ' The title is rebuilt after either branch, so after a disconnect it shows whatever brand,
        ' model and serial values remain.
        Me.Text = devBrand & " Model: " & devModel & " Serial Number: " & devSerial
    End Sub
    Public Sub setSyncOptions()

        ' The list is cleared before refilling, so repeated calls do not stack entries. Example:
        ' ChCount 2 gives T0, CHA, CHB; 4 adds CHC and CHD; 8 adds CHE to CHH, nine entries in
        ' all.
        PulseCountSrc.Items.Clear()
        PulseCountSrc.Items.AddRange({"T0", "CHA", "CHB"})
        If ChCount > 2 Then
            PulseCountSrc.Items.AddRange({"CHC", "CHD"})
        End If
        If ChCount > 4 Then
            PulseCountSrc.Items.AddRange({"CHE", "CHF", "CHG", "CHH"})
        End If

    End Sub
    Public Sub setChannelTypes()
        ' This proc should be called only when the controller is powered up.
        ' Placing it in connect btn stat routine slowed down the conect speed.

        Dim index As UInt16
        Dim chtype As String
        ' The unit's minimum period is the largest of its channels' minimums.
        MinPeriod = 0.00000005
        ' CR LF and then any lone CR are stripped from each reply before matching. An unrecognised
        ' type, or "timedout", matches no Case, leaving that channel's output list empty and its
        ' amplitude limits unchanged. Example: channels of types AT20 and AT35 give MinPeriod =
        ' Max(0.00000005, 0.00024) = 0.00024.
        For index = 1 To ChCount
            AllOutputBoxes.item(index).Items.Clear()
            ' Each GetSetting call blocks until a reply or the timeout, so total time grows with
            ' ChCount.
            chtype = GetSetting(":PULSE" & index & ":CAL:TYPE?").Replace(vbCrLf, "")
            chtype = chtype.Replace(vbCr, "")
            Select Case chtype
                Case "AT45"
                    AllOutputBoxes.item(index).Items.Addrange({"HIZ", "LOZ"})
                    MinCHAmpl(index) = 4
                    MaxCHAmpl(index) = 45
                    MinPeriod = Math.Max(MinPeriod, 0.00001)
                Case "TZ50", "AT20"
                    AllOutputBoxes.item(index).Items.Addrange({"TTL", "ADJ"})
                    MinCHAmpl(index) = 2
                    MaxCHAmpl(index) = 20
                    MinPeriod = Math.Max(MinPeriod, 0.00000005)
                Case "AT35"
                    AllOutputBoxes.item(index).Items.Addrange({"TTL", "ADJ"})
                    MinCHAmpl(index) = 5
                    MaxCHAmpl(index) = 35
                    MinPeriod = Math.Max(MinPeriod, 0.00024)
                ' These types offer only OPT and set no amplitude limits for the channel.
                Case "OPT", "L82", "L130"
                    AllOutputBoxes.item(index).Items.Addrange({"OPT"})
                    MinPeriod = Math.Max(MinPeriod, 0.00000005)


            End Select

        Next

    End Sub
    Public Sub Mod575Specific()

        Maxmem = 12
        MaxCounters = 9999999
        SystRefClockSet.Items.Clear()
        SystRefClockSet.Items.AddRange({"SYS", "EXT10", "EXT20", "EXT25", "EXT40", "EXT50", "EXT80", "EXT100"})
        SystClockOutSet.Items.Clear()
        SystClockOutSet.Items.AddRange({"T0", "10", "11", "12", "14", "16", "20", "25", "33", "50", "100"})
        gateMode.Items.Clear()
        gateMode.Items.AddRange({"DISABLED", "PULSE INHIBIT", "OUTPUT INHIBIT", "CHANNEL MENU"})
        ' Only the gate boxes for channels 1 to ChCount are refilled; any others keep their
        ' previous items.
        For i As Integer = 1 To ChCount
            AllCHGateBoxes.item(i).Items.Clear()
            AllCHGateBoxes.item(i).Items.AddRange({"DISABLED", "PULSE INHIBIT", "OUTPUT INHIBIT"})
        Next
        PulseCounter.Visible = False
        setSyncOptions()
        ' The two :SYST:SEC commands bracket the channel type queries, with a 200 ms pause after
        ' the first before the queries start. SendData does not wait for a reply to either
        ' command.
        SendData(":SYST:SEC 31415")
        System.Threading.Thread.Sleep(200)
        setChannelTypes()
        SendData(":SYST:SEC 1")
    End Sub
    Public Sub Mod577Specific()
        Maxmem = 16
        SystRefClockSet.Items.Clear()
        SystRefClockSet.Items.AddRange({"Osc Int", "10 MHz", "20 MHz", "25 MHz", "30 MHz", "40 MHz", "50 MHz", "60 MHz", "80 MHz", "100MHz"})
        SystClockOutSet.Items.Clear()
        SystClockOutSet.Items.AddRange({"T0", "10 MHz", "20 MHz", "25 MHz", "30 MHz", "40 MHz", "50 MHz", "60 MHz", "80 MHz", "100MHz"})
        gateMode.Items.Clear()
        gateMode.Items.AddRange({"DISABLED", "PULSE INHIBIT", "OUTPUT INHIBIT", "Ch PULSE INHIBIT", "Ch OUTPUT INHIBIT"})
        For i As Integer = 1 To ChCount
            AllCHGateBoxes.item(i).Items.Clear()
            ' The per-channel gate options here differ from those set by Mod575Specific, so a
            ' model routine must run after every model change.
            AllCHGateBoxes.item(i).items.addrange({"DISABLED", "ACTIVE LOW", "ACTIVE HIGH"})
        Next
        PulseCounter.Enabled = True
        PulseCounter.Visible = True
        ' The counter source and count display take the raw reply text, which becomes "timedout"
        ' if the instrument does not answer.
        GetCountStatus()
        PulseCountSrc.Text = GetSetting(":PULSE0:COUNTER:COUNT?")
        PulseCountDisp.Text = GetSetting(":PULSE0:COUN:PULSES?")
        setSyncOptions()
        setChannelTypes()
        devDispFW = GetSetting(":SYSTEM:DVER?")

    End Sub

    Public Sub GetRunStat()
        ' The reply string is assigned to runStat and then tested as a condition. A conversion
        ' error in either step is skipped rather than raised.
        On Error Resume Next

        runStat = GetSetting(":PULSE0:STAT?")
        If runStat Then
            RunStopBttn.Text = "STOP"
        Else
            RunStopBttn.Text = "RUN"
        End If
    End Sub


End Class
