' Fills and empties the device panel of the main form and runs the serial link to the pulse
' generator. Connecting opens the port, sends "*IDN?" and splits the reply into brand, model,
' serial, firmware and FPGA fields; the channel count is taken from the part of the model after
' "-". ReadDevSetting then queries each system, trigger, gate and channel setting through
' GetSetting and shows the replies, and ClearDisplay blanks and disables the same controls.
' Replies arrive in SerialPort_DataReceived, which gathers text until a carriage return, cleans it
' into indata and then raises Acknowledge and readingDataComplete.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Device Setting=> Load, Clear, Handler   "


    Public Sub ReadDevSetting()

        ' InitLoad stays True until the last line of this load sets it back to False.
        InitLoad = True
        TriggerGroup.Enabled = True
        GateGroup.Enabled = True
        SaveRecallSetGroup.Enabled = True
        'populate Save and recall comboboxes
        saveCombo.Items.Clear()
        recallCombo.Items.Clear()
        For count As Integer = 1 To Maxmem
            saveCombo.Items.Add(CStr(count))
            recallCombo.Items.Add(CStr(count))
        Next
        saveCombo.Text = "1"
        recallCombo.Text = "1"
        RunStopBttn.Enabled = True
        KeyLockBttn.Enabled = True
        ' The keypad is locked before GetKeylockStat reads the lock state back. Disconnecting in
        ' ConnectBttn_Click sends ":SYST:KLOC 0" to unlock it.
        SendData(":SYST:KLOC 1")
        GetKeylockStat()
        GetRunStat()
        'Read System settings                
        SystRateSet.Enabled = True
        SystRateSet.Text = GetSetting(":PULSE0:PER?")
        SystemGroup.Enabled = True
        systBurstSet.Enabled = True
        systBurstSet.Text = GetSetting(":PULSE0:BCO?")
        systDCONset.Enabled = True
        systDCONset.Text = GetSetting(":PULSE0:PCO?")
        systDCOFFset.Enabled = True
        systDCOFFset.Text = GetSetting(":PULSE0:OCO?")
        SystRefClockSet.Enabled = True
        Dim refClock As String = GetSetting(":PULSE0:ICL?")
        ' A reply that is one of the list's items (the 575's "EXT20" or "20") is shown as it is.
        ' Otherwise a numeric reply is shown with a unit ("10" becomes "10 MHz"), and any other
        ' reply, including an empty one, as "OSC Int".
        If Not SystRefClockSet.Items.Contains(refClock) Then refClock = If(IsNumeric(refClock), refClock & " MHz", "OSC Int")
        SystRefClockSet.Text = refClock
        SystClockOutSet.Enabled = True
        Dim clockOut As String = GetSetting(":PULSE0:OCL?")
        ' This follows the same rule as the reference clock, but a reply that is neither listed
        ' nor numeric shows as "T0".
        If Not SystClockOutSet.Items.Contains(clockOut) Then clockOut = If(IsNumeric(clockOut), clockOut & " MHz", "T0")
        SystClockOutSet.Text = clockOut

        'Get Run Mode
        Select Case GetSetting(":PULSE0:MODE?")
            Case "NORM"
                RadioNORM.Checked = True
            Case "SING"
                RadioSS.Checked = True
            Case "BURS"
                RadioBURST.Checked = True
            Case "DCYC"
                radioDC.Checked = True
        End Select

        'Get Trigger Status     
        GetTriggerStat()
        getTrigEdgeStat()
        TrigThresLvl.Text = GetSetting(":PULSE0:TRIG:LEV?")

        'Get Gate Settings
        If InStr(devModel, "577") Then Get577GateStat()
        If InStr(devModel, "575") Then Get575GateStat()
        GetGateLogic()
        GateThresLvl.Text = GetSetting(":PULSE0:GATE:LEV?")

        'get individual channel settings
        For ch As Integer = 1 To ChCount
            AllAdjLvlBox(ch).Enabled = True
            AllChCheckBoxes(ch).Enabled = True
            AllSyncBoxes(ch).Enabled = True
            AllModeBoxes(ch).Enabled = True
            AllOutputBoxes(ch).Enabled = True
            AllDelayBoxes(ch).Enabled = True
            AllWidthBoxes(ch).Enabled = True
            AllBurstBoxes(ch).Enabled = True
            AllWaitBoxes(ch).Enabled = True
            AllDCONBoxes(ch).Enabled = True
            AllDCOFFBoxes(ch).Enabled = True
            AllCHGateBoxes(ch).enabled = True
            AllCHMUXBoxes(ch).enabled = True
            'get ch state (ON or 1 means enabled)        
            Dim chCmd As String = ":PULSE" & ch
            Dim tempSetting As String = GetSetting(chCmd & ":STAT?")
            ' A reply of "ON" or "1" checks the channel box; any other reply, including an empty
            ' one, unchecks it.
            If tempSetting = "ON" Or tempSetting = "1" Then
                AllChCheckBoxes(ch).Checked = True
            Else
                AllChCheckBoxes(ch).Checked = False
            End If
            'read sync source (0,1,2 or 0,CHA, CHB)
            AllSyncBoxes(ch).items.clear
            ' The sync list grows with the channel count. With ChCount 2 it holds T0, CHA and CHB;
            ' with 4 it adds CHC and CHD (5 items); with 8 it also adds CHE to CHH (9 items). The
            ' text is then set from the reply even if that reply is not in the list.
            AllSyncBoxes(ch).items.AddRange(New String() {"T0", "CHA", "CHB"})
            If ChCount > 2 Then AllSyncBoxes(ch).items.AddRange(New String() {"CHC", "CHD"})
            If ChCount > 4 Then AllSyncBoxes(ch).items.AddRange(New String() {"CHE", "CHF", "CHG", "CHH"})
            AllSyncBoxes(ch).text = GetSetting(chCmd & ":SYNC?")
            'read ch output config      
            AllOutputBoxes(ch).text = GetSetting(chCmd & ":OUTP:MODE?")
            'read ch adjustable amp
            AllAdjLvlBox(ch).text = GetSetting(chCmd & ":OUTP:AMPL?")
            'read ch mode
            AllModeBoxes(ch).items.Clear
            AllModeBoxes(ch).items.AddRange(New String() {"NORMAL", "SINGLE SHOT", "BURST", "DUTY CYCLE"})
            ' The short mode reply is mapped to the list wording. A reply outside the four cases
            ' leaves the box text unchanged.
            Select Case GetSetting(chCmd & ":CMODE?")
                Case "NORM"
                    AllModeBoxes(ch).text = "NORMAL"
                Case "DCYC"
                    AllModeBoxes(ch).text = "DUTY CYCLE"
                Case "SING"
                    AllModeBoxes(ch).text = "SINGLE SHOT"
                Case "BURS"
                    AllModeBoxes(ch).text = "BURST"
            End Select
            'Read ch settings
            AllDelayBoxes(ch).text = GetSetting(chCmd & ":DEL?")
            AllWidthBoxes(ch).text = GetSetting(chCmd & ":WIDTH?")
            AllBurstBoxes(ch).text = GetSetting(chCmd & ":BCO?")
            AllWaitBoxes(ch).text = GetSetting(chCmd & ":WCO?")
            AllDCONBoxes(ch).text = GetSetting(chCmd & ":PCO?")
            AllDCOFFBoxes(ch).text = GetSetting(chCmd & ":OCO?")
            'read ch gates
            AllCHGateBoxes(ch).text = getCHGateStat(GetSetting(chCmd & ":CGAT?"))
            'read ch mux
            AllCHMUXBoxes(ch).text = GetSetting(chCmd & ":MUX?")
        Next ch
        InitLoad = False
    End Sub
    Public Sub GetCountStatus()
        ' The string reply is converted to Boolean by Visual Basic rules: "1" gives True and "0"
        ' gives False. A reply that is neither a number nor "True" or "False" throws here, and
        ' this method does not catch it.
        CountStatus = GetSetting(":PULSE0:COUN:STAT?")
        If CountStatus Then
            CountONOFFBttn.Text = "DISABLE COUNT"
            PulseCounter.Text = "Pulse Counter ACTIVE"
        Else
            CountONOFFBttn.Text = "ENABLE COUNT"
            PulseCounter.Text = "Pulse Counter"
        End If
    End Sub
    Public Sub GetKeylockStat()
        Try
            keyLockStat = GetSetting(":SYST:KLOC?")
            ' The old image is disposed before a new one is set. The null-conditional call covers
            ' a button that has no image yet.
            KeyLockBttn.BackgroundImage?.Dispose()
            ' A locked keypad (True) shows the keypadOFF image. If the reply cannot convert to
            ' Boolean, the Catch leaves the image unset after the dispose.
            If keyLockStat Then
                KeyLockBttn.BackgroundImage = My.Resources.keypadOFF
            Else
                KeyLockBttn.BackgroundImage = My.Resources.keypadON
            End If
        Catch
        End Try
    End Sub
    Public Sub GetTriggerStat()
        Dim triggerMod As String = GetSetting(":PULSE0:TRIG:MODE?")
        Dim outStr As String
        ' Only "DIS" shows DISABLED; every other reply, including an empty one, shows TRIGGERED.
        Select Case triggerMod
            Case "DIS"
                outStr = "DISABLED"
            Case Else
                outStr = "TRIGGERED"
        End Select
        trigMode.Text = outStr
    End Sub
    Public Sub getTrigEdgeStat()
        Dim trigEdg As String = GetSetting(":PULSE0:TRIG:EDGE?")
        Dim outStr As String
        ' Only "FALL" shows FALLING; any other reply, including an empty one, shows RISING.
        Select Case trigEdg
            Case "FALL"
                outStr = "FALLING"
            Case Else
                outStr = "RISING"
        End Select
        TrigEdge.Text = outStr
    End Sub
    ''' <summary>
    ''' Maps a channel gate reply to its display wording. An unlisted or empty reply falls back to
    ''' the initial "DISABLED".
    ''' </summary>
    Public Function getCHGateStat(tempGate As String) As String
        Dim outStr As String = "DISABLED" '[DISabled|PULSeinh|OUTPutinh|LOW|HIGH]           get:PULSE{1-4|0}:CGAT?"):
        Select Case tempGate
            Case "DIS"
                outStr = "DISABLED"
            Case "PULS"
                outStr = "PULSE INHIBIT"
            Case "OUTP"
                outStr = "OUTPUT INHIBIT"
            Case "LOW"
                outStr = "ACTIVE LOW"
            Case "HIGH"
                outStr = "ACTIVE HIGH"
        End Select
        Return outStr
    End Function
    Public Sub Get577GateStat()
        'Get Gate Mode
        'DISable|PULSeinh|OUTPutinh|LOW|HIGH|CHPulseinh|CHOUTputinh)
        Dim gateSetting As String = GetSetting(":PULSE0:GATE:MOD?")
        ' The 577 branch matches full words such as "PULSEINH". A reply outside these five cases,
        ' such as "LOW" or "HIGH", leaves the previous gateMode text.
        Select Case gateSetting
            Case "DISABLE"
                gateMode.Text = "DISABLED"

            Case "PULSEINH"
                gateMode.Text = "PULSE INHIBIT"
            Case "OUTPUTINH"
                gateMode.Text = "OUTPUT INHIBIT"
            Case "CHPULSEINH"
                gateMode.Text = "Ch PULSE INHIBIT"
            Case "CHOUTPUTINH"
                gateMode.Text = "Ch OUTPUT INHIBIT"
        End Select
    End Sub
    Public Sub Get575GateStat() '[DISabled|PULSe|OUTPut|CHANn] :PULSE0:GATE:MODE?
        Dim gateSetting As String = GetSetting(":PULSE0:GATE:MOD?")
        ' The 575 branch matches the short forms such as "PULS". An unlisted reply leaves the
        ' previous gateMode text.
        Select Case gateSetting
            Case "DIS"
                gateMode.Text = "DISABLED"
            Case "PULS"
                gateMode.Text = "PULSE INHIBIT"
            Case "OUTP"
                gateMode.Text = "OUTPUT INHIBIT"
            Case "CHAN"
                gateMode.Text = "CHANNEL MENU"
        End Select
    End Sub
    Public Sub GetGateLogic()
        'check if active high or low get:PULSE0:GATE:LOG?"):          get:PULSE{1-4|0}:CGAT?"): LOW|HIGH
        Dim gateSetting As String = GetSetting(":PULSE0:GATE:LOGIC?")
        Dim outstr As String
        ' Any reply that contains "LOW" shows ACTIVE LOW; everything else, including an empty
        ' reply, shows ACTIVE HIGH.
        If InStr(gateSetting, "LOW") Then
            outstr = "ACTIVE LOW"
        Else
            outstr = "ACTIVE HIGH"
        End If
        gateLogic.Text = outstr
    End Sub
    Public Sub ClearDisplay()
        ' InitLoad is set here but not reset. It is next set to False at the end of
        ' ReadDevSetting.
        InitLoad = True
        Label31.Visible = False
        TriggerGroup.Enabled = False
        rearmBttn.Visible = False
        RunStopBttn.Text = ""
        KeyLockBttn.Text = ""
        trigMode.Text = ""
        TrigEdge.Text = ""
        TrigThresLvl.Text = ""
        GateGroup.Enabled = False
        gateMode.Text = ""
        gateLogic.Text = ""
        GateThresLvl.Text = ""
        SaveRecallSetGroup.Enabled = False
        saveCombo.Text = ""
        recallCombo.Text = ""
        RunStopBttn.Enabled = False
        KeyLockBttn.Enabled = False
        PulseCounter.Enabled = False
        SystRateSet.Enabled = False
        SystRateSet.Text = ""
        SystemGroup.Enabled = False
        systBurstSet.Enabled = False
        systBurstSet.Text = ""
        systDCONset.Enabled = False
        systDCONset.Text = ""
        systDCOFFset.Enabled = False
        systDCOFFset.Text = ""
        SystRefClockSet.Enabled = False
        SystRefClockSet.Text = ""
        SystClockOutSet.Enabled = False
        SystClockOutSet.Text = ""
        RadioNORM.Checked = False
        RadioSS.Checked = False
        RadioBURST.Checked = False
        radioDC.Checked = False
        PulseCountDisp.Text = ""

        ' The loop uses the ChCount of the last connection, because ChCount is not reset here.
        For ch As Integer = 1 To ChCount
            AllAdjLvlBox(ch).Enabled = False
            AllAdjLvlBox(ch).text = ""
            AllChCheckBoxes(ch).Enabled = False
            AllChCheckBoxes(ch).Checked = False
            AllSyncBoxes(ch).Enabled = False
            AllSyncBoxes(ch).Text = ""
            AllModeBoxes(ch).Enabled = False
            AllModeBoxes(ch).Text = ""
            AllAdjLvlBox(ch).Enabled = False
            AllAdjLvlBox(ch).Text = ""
            AllOutputBoxes(ch).Enabled = False
            AllOutputBoxes(ch).Text = ""
            AllDelayBoxes(ch).Enabled = False
            AllDelayBoxes(ch).Text = ""
            AllWidthBoxes(ch).Enabled = False
            AllWidthBoxes(ch).Text = ""
            AllBurstBoxes(ch).Enabled = False
            AllBurstBoxes(ch).Text = ""
            AllWaitBoxes(ch).Enabled = False
            AllWaitBoxes(ch).Text = ""
            AllDCONBoxes(ch).Enabled = False
            AllDCONBoxes(ch).Text = ""
            AllDCOFFBoxes(ch).Enabled = False
            AllDCOFFBoxes(ch).Text = ""
            AllCHGateBoxes(ch).Enabled = False
            AllCHGateBoxes(ch).text = ""
            AllCHMUXBoxes(ch).enabled = False
            AllCHMUXBoxes(ch).text = ""
        Next ch
        ' With devModel empty, the "577" and "575" InStr checks fail until the next successful
        ' identification.
        devBrand = ""
        devModel = ""
        devSerial = ""
        devFW = ""
        devFPGA = ""
    End Sub
#End Region
#Region "********************** Serial Port Communications **********************"


    Private Sub RefreshList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshList.Click
        GetAvailablePorts()
    End Sub

    ''' <summary>
    ''' The button toggles the connection. An open port is unlocked and closed, and a closed port is
    ''' opened and the device identified. ConnectBttnStat runs only when one of these paths
    ''' completes.
    ''' </summary>
    Private Sub ConnectBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectBttn.Click
        ' Empty, non-numeric or out-of-range text gives no delay (0).
        ' The value is used as milliseconds in DataReceived.
        Int16.TryParse(PortSetting.SystemDelay.Text, deviceDelay)
        If SerialPort.IsOpen Then

            'Attempt to go back to local mode
            SendData(":SYST:KLOC 0")
            SendData(":DISP:MODE OFF")
            SerialPort.DiscardInBuffer()
            SerialPort.Dispose()
            SerialPort.Close()

        Else
            Try

                With SerialPort
                    .PortName = instList.Text
                    .BaudRate = serialBaud
                    .Parity = serialParity
                    .DataBits = serialBits
                    .StopBits = serialStop
                    .Open()
                End With
                ' The identity reply is split on commas, and fewer than four fields is treated as
                ' a timeout. For a reply "X,577-4,123,1.2-3.4" the result is devModel "577-4",
                ' devFW "1.2", devFPGA "3.4" and ChCount 4.
                Dim dev() As String = Split(GetSetting("*IDN?"), ",")
                If dev.Length < 4 Then
                    MsgBox("Timed Out", vbExclamation, "Error!!!")
                    SerialPort.DiscardInBuffer()
                    SerialPort.DiscardOutBuffer()
                    SerialPort.Dispose()
                    SerialPort.Close()
                    Exit Sub
                Else

                    devBrand = dev(0)
                    devModel = dev(1)
                    devSerial = dev(2)
                    ' If the fourth field or the model has no "-", indexing throws. The Catch
                    ' below then closes the port and reports it as an opening error.
                    Dim FWandFPGA() As String = Split(dev(3), "-")
                    devFW = FWandFPGA(0)
                    devFPGA = FWandFPGA(1)
                    ' The text after the first "-" in the model is converted to Integer. A
                    ' non-numeric part such as "4C" throws, and the Catch handles it.
                    ChCount = Split(devModel, "-")(1)
                End If
            Catch
                SerialPort.Close()
                MsgBox("Error Opening Port " & instList.Text, vbExclamation)
                Exit Sub
            End Try
            ' The model-specific setup runs only after a complete identification, because every
            ' failure path exits the Sub before this point.
            If InStr(devModel, "577") Then
                Mod577Specific()
            End If
            If InStr(devModel, "575") Then
                Mod575Specific()
            End If
        End If
        ConnectBttnStat()
    End Sub

    ''' <summary>
    ''' The SerialPort class raises DataReceived on a worker thread, not the UI thread. Text builds
    ''' up in Buffer across calls until a carriage return appears. The whole buffer then becomes the
    ''' reply, including any text after that carriage return.
    ''' </summary>
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort.DataReceived
        Buffer = Buffer & SerialPort.ReadExisting()
        If InStr(Buffer, vbCr) Then
            DUTRcvdData = Buffer

            ' Every "ok" and "?1" in the reply is removed. Only CR LF pairs are stripped after
            ' that, so a lone CR or LF stays in indata. For example, "5" followed by CR LF gives
            ' indata "5".
            If InStr(DUTRcvdData, "ok") Then
                DUTRcvdData = DUTRcvdData.Replace("ok", "")

            End If
            If InStr(DUTRcvdData, "?1") Then
                DUTRcvdData = DUTRcvdData.Replace("?1", "")

            End If
            indata = DUTRcvdData.Replace(vbCrLf, "")
            Buffer = ""
            ' The flags are raised only after deviceDelay milliseconds, so this handler's thread
            ' holds back the completion signal by that delay.
            Thread.Sleep(deviceDelay)
            Acknowledge = True
            readingDataComplete = True
        End If
    End Sub
#End Region


End Class
