' Connects the form's controls to the pulse generator: each handler turns a control's state into a
' text command and passes it to SendData. PULSE0 commands carry system-wide settings, and PULSE1
' to PULSE8 carry the channels whose titles run A to H. Every selection, check and counter handler
' returns early while InitLoad is set, so filling the controls in code sends nothing. Numeric
' fields go through setValue, which opens the shared EntryForm dialog with a title, limits and
' default, sends the entered text and returns it as a Double that the caller formats back into the
' clicked control. Toggle buttons pick their command from a cached flag (runStat, keyLockStat,
' CountStatus) and then call the matching Get routine.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Takes the period text, converts it to Double and returns its reciprocal scaled to an
    ''' engineering prefix with three decimals, leaving the unit to the caller. Example: "0.0001"
    ''' gives 1/0.0001 = 10000, which lands in the kilo branch as 10000/1000, so the result is
    ''' "10.000k".
    ''' </summary>
    Function evaluateRate(inputV As String) As String
        Dim result As String = ""
        ' The String is converted to Double by the division itself, so non-numeric text raises a
        ' cast exception here instead of returning a value.
        Dim rate As Double = 1 / inputV

        ' Case clauses are tried top to bottom, so any rate of a million or more is handled by the
        ' first branch and never reaches the kilo branch. Example: period "0.0000005" gives
        ' 2000000, shown as "2.000M".
        Select Case rate
            Case >= 1000000
                rate = rate / 1000000
                result = Format(rate, "0.000") & "M"
            Case >= 1000 And rate < 1000000
                rate = rate / 1000
                result = Format(rate, "0.000") & "k"
            ' Rates below 1 are shown in milli units: period "2" gives 0.5, which becomes 500 and
            ' is shown as "500.000m". A negative rate also falls here.
            Case < 1
                rate = rate * 1000
                result = Format(rate, "0.000") & "m"
            ' Rates from 1 up to 1000 are shown unscaled; for example, period "0.5" gives "2.000".
            Case Else
                result = Format(rate, "0.000")
        End Select

        Return result
    End Function

    Private Sub Label11_MouseEnter(sender As Object, e As EventArgs) Handles Label11.MouseEnter

        ' The tooltip is rebuilt on each hover from the current SystRateSet text, so it follows
        ' the last period set through SystRateSet_Click. With the 0.0001 example it reads "Approx.
        ' 10.000kHz".
        ToolTip1.SetToolTip(Label11, "Approx. " & evaluateRate(SystRateSet.Text) & "Hz")

    End Sub

    Private Sub SanitizeBttn_MouseEnter(sender As Object, e As EventArgs) Handles SanitizeBttn.MouseEnter

        ToolTip1.SetToolTip(SanitizeBttn, "Erases ALL User Settings Save into the Memory Bins")

    End Sub

    Private Sub RunStopBttn_MouseEnter(sender As Object, e As EventArgs) Handles RunStopBttn.MouseEnter

        ' The wording comes from the cached runStat flag, the same flag RunStopBttn_Click uses to
        ' choose between the stop and run commands.
        If runStat Then ToolTip1.SetToolTip(RunStopBttn, "OUTPUTS are Active!... Click to STOP") Else ToolTip1.SetToolTip(RunStopBttn, "RUN")

        ' Label31 is shown only while the pointer is over the button; the MouseLeave handler below
        ' hides it again.
        Label31.Visible = True

    End Sub

    Private Sub RunStopBttn_Mouseleave(sender As Object, e As EventArgs) Handles RunStopBttn.MouseLeave

        Label31.Visible = False

    End Sub

    Private Sub KeyLockBttn_MouseEnter(sender As Object, e As EventArgs) Handles KeyLockBttn.MouseEnter

        ' As with the run button, the text depends on the cached keyLockStat flag, not on a fresh
        ' query to the unit.
        If keyLockStat Then
            ToolTip1.SetToolTip(KeyLockBttn, "KEYPAD currently is LOCKED!... Click to UNLOCK")
        Else
            ToolTip1.SetToolTip(KeyLockBttn, "Click to LOCK KEYPAD")
        End If

    End Sub


    Private Sub KeyLockBttn_Click(sender As Object, e As EventArgs) Handles KeyLockBttn.Click
        If keyLockStat Then
            ' Only unlocking asks for confirmation; locking is sent straight away.
            ' Choosing No sends nothing, so the keypad stays locked.
            If MsgBox("Unlocking Keypad can cause settings not sync with the unit." & vbCrLf & "Do you want to Proceed ?", vbYesNo, "KEYPAD UNLOCK WARNING") = vbYes Then SendData(":SYST:KLOC 0")
        Else
            SendData(":SYST:KLOC 1")
        End If
        ' Runs after every click, including a declined unlock where no command was sent.
        GetKeylockStat()
    End Sub

    Private Sub RunStopBttn_Click(sender As Object, e As EventArgs) Handles RunStopBttn.Click

        ' The command is the opposite of the cached runStat: STAT 0 when it reads as running, STAT
        ' 1 otherwise. GetRunStat is called straight afterwards.
        If runStat Then SendData(":PULSE0:STAT 0") Else SendData(":PULSE0:STAT 1")
        GetRunStat()

    End Sub

    Private Sub RadioNORM_CheckedChanged(sender As Object, e As EventArgs) Handles RadioNORM.CheckedChanged

        ' InitLoad suppresses the command while the form fills its controls in code. The same
        ' guard opens every selection and check handler in this class, so a control changed while
        ' InitLoad is set leaves the unit untouched.
        If InitLoad Then Exit Sub

        ' Each of the four mode radios sends one fixed PULSE0:MOD keyword: NORM, SING, BURS or
        ' DCYC.
        SendData(":PULSE0:MOD NORM")

    End Sub

    Private Sub RadioSS_CheckedChanged(sender As Object, e As EventArgs) Handles RadioSS.CheckedChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE0:MOD SING")

    End Sub

    Private Sub RadioBURST_CheckedChanged(sender As Object, e As EventArgs) Handles RadioBURST.CheckedChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE0:MOD BURS")

    End Sub

    Private Sub RadioDC_CheckedChanged(sender As Object, e As EventArgs) Handles radioDC.CheckedChanged
        If InitLoad Then Exit Sub

        SendData(":PULSE0:MOD DCYC")

    End Sub


    ''' <summary>
    ''' Click handlers that go through setValue have no InitLoad guard of their own. While InitLoad
    ''' is set, setValue returns the current text unchanged, so the Format call only rewrites what
    ''' was already shown.
    ''' </summary>
    Private Sub systBurstSet_Click(sender As Object, e As EventArgs) Handles systBurstSet.Click

        ' The system burst count takes 1 to MaxCounters with a default of 4. Format "0" shows
        ' whole numbers, so an entry of 12.6 is sent as typed but displayed as "13".
        systBurstSet.Text = Format(setValue(":PULSE0:BCO ", systBurstSet.Text, "BURST COUNT", 1, MaxCounters, 4), "0")

    End Sub

    Private Sub systDCONset_Click(sender As Object, e As EventArgs) Handles systDCONset.Click

        ' Uses the same pattern with PCO and a default of 3; the OFF count below uses OCO with a
        ' default of 2.
        systDCONset.Text = Format(setValue(":PULSE0:PCO ", systDCONset.Text, "PULSE ON COUNT", 1, MaxCounters, 3), "0")

    End Sub

    Private Sub systDCOFFset_Click(sender As Object, e As EventArgs) Handles systDCOFFset.Click

        systDCOFFset.Text = Format(setValue(":PULSE0:OCO ", systDCOFFset.Text, "PULSE OFF COUNT", 1, MaxCounters, 2), "0")

    End Sub


    Private Sub SystClockOutSet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SystClockOutSet.SelectedIndexChanged

        If InitLoad Then Exit Sub

        Dim temp As String

        ' A 575's list holds the unit's own words, so its item is sent as it stands ("20" or "T0").
        ' InStr returns a position, so any entry that contains "MHz" counts as true here.
        If InStr(devModel, "575") Then
            temp = SystClockOutSet.Text
        ElseIf InStr(SystClockOutSet.Text, "MHz") Then
            ' An entry such as "10 MHz" becomes "10 " after Replace and "10" after Trim, so the
            ' command becomes ":PULSE0:OCL 10".
            temp = SystClockOutSet.Text.Replace("MHz", "")
            temp = Trim(temp)
        Else
            ' On a 577, any entry without "MHz" selects T0 as the clock output source.
            temp = "T0"
        End If

        SendData(":PULSE0:OCL " & temp)

    End Sub

    Private Sub SystRefClockSet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SystRefClockSet.SelectedIndexChanged

        If InitLoad Then Exit Sub

        Dim temp As String

        ' A 575's list holds the unit's own words, so its item is sent as it stands ("EXT20" or
        ' "SYS").
        If InStr(devModel, "575") Then
            temp = SystRefClockSet.Text
        ElseIf InStr(SystRefClockSet.Text, "MHz") Then
            ' Follows the same stripping as the clock output: an entry such as "10 MHz" goes out
            ' as ":PULSE0:ICL 10".
            temp = SystRefClockSet.Text.Replace("MHz", "")
            temp = Trim(temp)
        Else
            ' On a 577, any entry without "MHz" selects the system clock as the reference.
            temp = "SYS"
        End If

        SendData(":PULSE0:ICL " & temp)
    End Sub

    Private Sub SystRateSet_Click(sender As Object, e As EventArgs) Handles SystRateSet.Click

        ' The period entry takes MinPeriod to MaxPeriod, defaults to 0.0001 and is shown with nine
        ' decimals, so 0.0001 displays as "0.000100000". Label11's tooltip reads this text back
        ' through evaluateRate.
        SystRateSet.Text = Format(setValue(":PULSE0:PER ", SystRateSet.Text, "PULSE RATE", MinPeriod, MaxPeriod, 0.0001), "0.000000000")

    End Sub

    Private Sub CountONOFFBttn_Click(sender As Object, e As EventArgs) Handles CountONOFFBttn.Click

        If InitLoad Then Exit Sub

        ' CountStatus is the cached counter state. The opposite STAT value is sent, then
        ' GetCountStatus is called.
        If CountStatus Then
            SendData(":PULSE0:COUN:STAT 0")
        Else
            SendData(":PULSE0:COUN:STAT 1")
        End If

        GetCountStatus()

    End Sub

    Private Sub CountClear_Click(sender As Object, e As EventArgs) Handles CountClear.Click

        If InitLoad Then Exit Sub

        ' The clear goes out before the query, so the display shows the count the unit reports
        ' just after clearing instead of a zero written locally.
        SendData(":PULSE0:COUN:CLEAR ON")
        PulseCountDisp.Text = GetSetting(":PULSE0:COUN:PULSES?")

    End Sub

    Private Sub updateCount_Click(sender As Object, e As EventArgs) Handles updateCount.Click

        If InitLoad Then Exit Sub

        ' Only reads; the returned text goes into PulseCountDisp as it stands.
        PulseCountDisp.Text = GetSetting(":PULSE0:COUN:PULSES?")

    End Sub

    Private Sub PulseCountSrc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PulseCountSrc.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' The item text is appended verbatim, so the list entries have to be words the unit
        ' accepts.
        SendData(":PULSE0:COUNTER:COUNT " & PulseCountSrc.Text)

    End Sub

    Private Sub trigMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles trigMode.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Only the exact text "DISABLED" selects DIS; every other item, an empty Text included,
        ' sends TRIG.
        If trigMode.Text = "DISABLED" Then SendData(":PULSE0:TRIG:MODE DIS") Else SendData(":PULSE0:TRIG:MODE TRIG")

        ' GetRunStat is called after a trigger mode change, as it is after a gate mode change
        ' below.
        GetRunStat()

    End Sub

    Private Sub TrigEdge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TrigEdge.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Requires an exact match on "RISING"; every other item sends FALL.
        If TrigEdge.Text = "RISING" Then SendData(":PULSE0:TRIG:EDGE RIS") Else SendData(":PULSE0:TRIG:EDGE FALL")

    End Sub

    Private Sub TrigThresLvl_Click(sender As Object, e As EventArgs) Handles TrigThresLvl.Click

        ' Trigger and gate thresholds share MinTrigGateThres to MaxTrigGateThres with a default of
        ' 2.5 and two decimals. An entry of 1.234 is sent as typed and displayed as "1.23".
        TrigThresLvl.Text = Format(setValue(":PULSE0:TRIG:LEV ", TrigThresLvl.Text, "TRIGGER THRESHOLD LEVEL", MinTrigGateThres, MaxTrigGateThres, 2.5), "0.00")

    End Sub

    Private Sub GateThresLvl_Click(sender As Object, e As EventArgs) Handles GateThresLvl.Click

        GateThresLvl.Text = Format(setValue(":PULSE0:GATE:LEV ", GateThresLvl.Text, "GATE THRESHOLD LEVEL", MinTrigGateThres, MaxTrigGateThres, 2.5), "0.00")

    End Sub

    Private Sub gateLogic_SelectedIndexChanged(sender As Object, e As EventArgs) Handles gateLogic.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Unlike TrigEdge, this is a substring test: any item containing "LOW" sends LOW, and
        ' everything else sends HIGH.
        If InStr(gateLogic.Text, "LOW") Then SendData(":PULSE0:GATE:LOGIC LOW") Else SendData(":PULSE0:GATE:LOGIC HIGH")

    End Sub

    Private Sub gateMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles gateMode.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Six exact display strings map to unit keywords. Text matching none of them sends no
        ' command, yet GetRunStat still runs.
        Select Case gateMode.Text
            Case "DISABLED"
                SendData(":PULSE0:GATE:MODE DIS")
            Case "PULSE INHIBIT"
                SendData(":PULSE0:GATE:MODE PULS")
            Case "OUTPUT INHIBIT"
                SendData(":PULSE0:GATE:MODE OUTP")
            Case "Ch PULSE INHIBIT"
                SendData(":PULSE0:GATE:MODE CHPU")
            Case "Ch OUTPUT INHIBIT"
                SendData(":PULSE0:GATE:MODE CHOU")
            Case "CHANNEL MENU"
                SendData(":PULSE0:GATE:MODE CHAN")
        End Select

        GetRunStat()

    End Sub

    Private Sub CH1_CheckedChanged(sender As Object, e As EventArgs) Handles CH1.CheckedChanged

        If InitLoad Then Exit Sub

        ' Checkboxes CH1 to CH8 map one to one onto PULSE1 to PULSE8, enabling with STAT 1 and
        ' disabling with STAT 0.
        If CH1.Checked Then SendData(":PULSE1:STAT 1") Else SendData(":PULSE1:STAT 0")

    End Sub

    Private Sub CH2_CheckedChanged(sender As Object, e As EventArgs) Handles CH2.CheckedChanged

        If InitLoad Then Exit Sub

        If CH2.Checked Then SendData(":PULSE2:STAT 1") Else SendData(":PULSE2:STAT 0")

    End Sub

    Private Sub CH3_CheckedChanged(sender As Object, e As EventArgs) Handles CH3.CheckedChanged

        If InitLoad Then Exit Sub

        If CH3.Checked Then SendData(":PULSE3:STAT 1") Else SendData(":PULSE3:STAT 0")

    End Sub

    Private Sub CH4_CheckedChanged(sender As Object, e As EventArgs) Handles CH4.CheckedChanged

        If InitLoad Then Exit Sub

        If CH4.Checked Then SendData(":PULSE4:STAT 1") Else SendData(":PULSE4:STAT 0")
    End Sub

    Private Sub CH5_CheckedChanged(sender As Object, e As EventArgs) Handles CH5.CheckedChanged

        If InitLoad Then Exit Sub

        If CH5.Checked Then SendData(":PULSE5:STAT 1") Else SendData(":PULSE5:STAT 0")

    End Sub

    Private Sub CH6_CheckedChanged(sender As Object, e As EventArgs) Handles CH6.CheckedChanged

        If InitLoad Then Exit Sub

        If CH6.Checked Then SendData(":PULSE6:STAT 1") Else SendData(":PULSE6:STAT 0")

    End Sub


    Private Sub CH7_CheckedChanged(sender As Object, e As EventArgs) Handles CH7.CheckedChanged

        If InitLoad Then Exit Sub

        If CH7.Checked Then SendData(":PULSE7:STAT 1") Else SendData(":PULSE7:STAT 0")

    End Sub

    Private Sub CH8_CheckedChanged(sender As Object, e As EventArgs) Handles CH8.CheckedChanged

        If InitLoad Then Exit Sub

        If CH8.Checked Then SendData(":PULSE8:STAT 1") Else SendData(":PULSE8:STAT 0")

    End Sub


    Private Sub syncTo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo1.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Picking the channel's own letter (CHA for channel 1, through CHH for 8) is rewritten to
        ' T0, both in the box and in the command. Example: syncTo1 set to "CHA" sends
        ' ":PULSE1:SYNC T0", while "CHB" goes out as ":PULSE1:SYNC CHB".
        If syncTo1.Text = "CHA" Then syncTo1.Text = "T0"
        SendData(":PULSE1:SYNC " & syncTo1.Text)

    End Sub

    Private Sub syncTo2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo2.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' Applies the same rule for channel 2: its own letter CHB becomes T0 before sending.
        If syncTo2.Text = "CHB" Then syncTo2.Text = "T0"
        SendData(":PULSE2:SYNC " & syncTo2.Text)

    End Sub

    Private Sub syncTo3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo3.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo3.Text = "CHC" Then syncTo3.Text = "T0"
        SendData(":PULSE3:SYNC " & syncTo3.Text)

    End Sub

    Private Sub syncTo4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo4.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo4.Text = "CHD" Then syncTo4.Text = "T0"
        SendData(":PULSE4:SYNC " & syncTo4.Text)

    End Sub

    Private Sub syncTo5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo5.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo5.Text = "CHE" Then syncTo5.Text = "T0"
        SendData(":PULSE5:SYNC " & syncTo5.Text)

    End Sub

    Private Sub syncTo6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo6.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo6.Text = "CHF" Then syncTo6.Text = "T0"
        SendData(":PULSE6:SYNC " & syncTo6.Text)

    End Sub

    Private Sub syncTo7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo7.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo7.Text = "CHG" Then syncTo7.Text = "T0"
        SendData(":PULSE7:SYNC " & syncTo7.Text)

    End Sub

    Private Sub syncTo8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles syncTo8.SelectedIndexChanged

        If InitLoad Then Exit Sub

        If syncTo8.Text = "CHH" Then syncTo8.Text = "T0"
        SendData(":PULSE8:SYNC " & syncTo8.Text)

    End Sub


    Private Sub outputMode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode1.SelectedIndexChanged

        If InitLoad Then Exit Sub
        ' Output mode items are sent verbatim after OUTP:MODE, and channel n's box always
        ' addresses PULSEn.
        SendData(":PULSE1:OUTP:MODE " & outputMode1.Text)

    End Sub

    Private Sub outputMode2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode2.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE2:OUTP:MODE " & outputMode2.Text)

    End Sub

    Private Sub outputMode3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode3.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE3:OUTP:MODE " & outputMode3.Text)

    End Sub

    Private Sub outputMode4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode4.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE4:OUTP:MODE " & outputMode4.Text)

    End Sub

    Private Sub outputMode5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode5.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE5:OUTP:MODE " & outputMode5.Text)

    End Sub

    Private Sub outputMode6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode6.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE6:OUTP:MODE " & outputMode6.Text)

    End Sub

    Private Sub outputMode7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode7.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE7:OUTP:MODE " & outputMode7.Text)

    End Sub

    Private Sub outputMode8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles outputMode8.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE8:OUTP:MODE " & outputMode8.Text)

    End Sub

    ''' <summary>
    ''' Maps channel-mode display names to unit keywords. "BURST" passes through unchanged, "DUTY
    ''' CYCLE" becomes "DCYCLE", and any other text, an empty one included, falls back to "NORM".
    ''' </summary>
    Function evaluateCMOD(input As String) As String

        Dim result As String

        Select Case input
            Case "SINGLE SHOT"
                result = "SING"
            Case "BURST"
                result = "BURST"
            Case "DUTY CYCLE"
                result = "DCYCLE"
            Case Else
                result = "NORM"
        End Select

        Return result

    End Function

    Private Sub channelMode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode1.SelectedIndexChanged

        If InitLoad Then Exit Sub

        ' The PULSE0 system mode sends BURS and DCYC, while channel modes go through evaluateCMOD
        ' and send BURST and DCYCLE.
        SendData(":PULSE1:CMOD " & evaluateCMOD(channelMode1.Text))

    End Sub

    Private Sub channelMode2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode2.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE2:CMOD " & evaluateCMOD(channelMode2.Text))

    End Sub

    Private Sub channelMode3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode3.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE3:CMOD " & evaluateCMOD(channelMode3.Text))

    End Sub

    Private Sub channelMode4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode4.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE4:CMOD " & evaluateCMOD(channelMode4.Text))

    End Sub

    Private Sub channelMode5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode5.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE5:CMOD " & evaluateCMOD(channelMode5.Text))

    End Sub

    Private Sub channelMode6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode6.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE6:CMOD " & evaluateCMOD(channelMode6.Text))

    End Sub

    Private Sub channelMode7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode7.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE7:CMOD " & evaluateCMOD(channelMode7.Text))

    End Sub

    Private Sub channelMode8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles channelMode8.SelectedIndexChanged

        If InitLoad Then Exit Sub

        SendData(":PULSE8:CMOD " & evaluateCMOD(channelMode8.Text))

    End Sub

    ''' <summary>
    ''' This is the shared numeric entry path: it primes EntryForm, shows it modally, sends cmd
    ''' followed by the entered text, and returns that text as a Double for the caller to format.
    ''' cmd needs a trailing space because the value is appended directly, and every caller here
    ''' passes one. Example: SystRateSet_Click with "0.001" entered sends ":PULSE0:PER 0.001" and
    ''' gets 0.001 back.
    ''' </summary>
    Function setValue(cmd As String, currentValue As String, Windowtitle As String, MinV As Double, MaxV As Double, defaultVal As Double) As Double

        ' While InitLoad is set, no dialog appears and nothing is sent. The current text is
        ' converted to Double and returned, so the caller only reformats it.
        If InitLoad Then Return currentValue

        ' All five dialog properties are set on each call because one EntryForm serves every
        ' numeric field in this class.
        EntryForm.EntryBox.Text = currentValue
        EntryForm.Text = Windowtitle
        EntryForm.MinValue = MinV
        EntryForm.MaxValue = MaxV
        EntryForm.DefaultVal = defaultVal
        ' ShowDialog blocks until the dialog closes. Its DialogResult is not read, so whatever
        ' text EntryBox holds afterwards is what gets sent.
        EntryForm.ShowDialog()
        Dim tempVal As String = EntryForm.EntryBox.Text

        ' The raw entered text is sent, not the caller's formatted version, so the unit and the
        ' on-screen value can differ in rounding.
        SendData(cmd & tempVal)

        ' The String converts to Double on return, after SendData has already run.
        Return tempVal

    End Function
    Private Sub adjLevel1_Click(sender As Object, e As EventArgs) Handles adjLevel1.Click

        ' Amplitude limits come from MinCHAmpl and MaxCHAmpl indexed by the channel number (1 for
        ' A through 8 for H). The default is 5 and the display uses two decimals.
        adjLevel1.Text = Format(setValue(":PULSE1:OUTP:AMPL ", adjLevel1.Text, "CH A OUTPUT AMPLITUDE", MinCHAmpl(1), MaxCHAmpl(1), 5), "0.00")

    End Sub

    Private Sub adjLevel2_Click(sender As Object, e As EventArgs) Handles adjLevel2.Click

        adjLevel2.Text = Format(setValue(":PULSE2:OUTP:AMPL ", adjLevel2.Text, "CH B OUTPUT AMPLITUDE", MinCHAmpl(2), MaxCHAmpl(2), 5), "0.00")

    End Sub

    Private Sub adjLevel3_Click(sender As Object, e As EventArgs) Handles adjLevel3.Click

        adjLevel3.Text = Format(setValue(":PULSE3:OUTP:AMPL ", adjLevel3.Text, "CH C OUTPUT AMPLITUDE", MinCHAmpl(3), MaxCHAmpl(3), 5), "0.00")

    End Sub

    Private Sub adjLevel4_Click(sender As Object, e As EventArgs) Handles adjLevel4.Click

        adjLevel4.Text = Format(setValue(":PULSE4:OUTP:AMPL ", adjLevel4.Text, "CH D OUTPUT AMPLITUDE", MinCHAmpl(4), MaxCHAmpl(4), 5), "0.00")

    End Sub

    Private Sub adjLevel5_Click(sender As Object, e As EventArgs) Handles adjLevel5.Click

        adjLevel5.Text = Format(setValue(":PULSE5:OUTP:AMPL ", adjLevel5.Text, "CH E OUTPUT AMPLITUDE", MinCHAmpl(5), MaxCHAmpl(5), 5), "0.00")

    End Sub

    Private Sub adjLevel6_Click(sender As Object, e As EventArgs) Handles adjLevel6.Click

        adjLevel6.Text = Format(setValue(":PULSE6:OUTP:AMPL ", adjLevel6.Text, "CH F OUTPUT AMPLITUDE", MinCHAmpl(6), MaxCHAmpl(6), 5), "0.00")

    End Sub

    Private Sub adjLevel7_Click(sender As Object, e As EventArgs) Handles adjLevel7.Click

        adjLevel7.Text = Format(setValue(":PULSE7:OUTP:AMPL ", adjLevel7.Text, "CH G OUTPUT AMPLITUDE", MinCHAmpl(7), MaxCHAmpl(7), 5), "0.00")

    End Sub

    Private Sub adjLevel8_Click(sender As Object, e As EventArgs) Handles adjLevel8.Click

        adjLevel8.Text = Format(setValue(":PULSE8:OUTP:AMPL ", adjLevel8.Text, "CH H OUTPUT AMPLITUDE", MinCHAmpl(8), MaxCHAmpl(8), 5), "0.00")

    End Sub

    Private Sub delaySet1_Click(sender As Object, e As EventArgs) Handles delaySet1.Click
        ' Channel delay takes MinDelay to MaxDelayWidth with a default of 0 and eleven decimals,
        ' so an entry of 0.0000015 displays as "0.00000150000".
        delaySet1.Text = Format(setValue(":PULSE1:DEL ", delaySet1.Text, "CH A DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet2_Click(sender As Object, e As EventArgs) Handles delaySet2.Click

        delaySet2.Text = Format(setValue(":PULSE2:DEL ", delaySet2.Text, "CH B DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet3_Click(sender As Object, e As EventArgs) Handles delaySet3.Click

        delaySet3.Text = Format(setValue(":PULSE3:DEL ", delaySet3.Text, "CH C DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet4_Click(sender As Object, e As EventArgs) Handles delaySet4.Click

        delaySet4.Text = Format(setValue(":PULSE4:DEL ", delaySet4.Text, "CH D DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet5_Click(sender As Object, e As EventArgs) Handles delaySet5.Click

        delaySet5.Text = Format(setValue(":PULSE5:DEL ", delaySet5.Text, "CH E DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet6_Click(sender As Object, e As EventArgs) Handles delaySet6.Click

        delaySet6.Text = Format(setValue(":PULSE6:DEL ", delaySet6.Text, "CH F DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet7_Click(sender As Object, e As EventArgs) Handles delaySet7.Click

        delaySet7.Text = Format(setValue(":PULSE7:DEL ", delaySet7.Text, "CH G DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub delaySet8_Click(sender As Object, e As EventArgs) Handles delaySet8.Click

        delaySet8.Text = Format(setValue(":PULSE8:DEL ", delaySet8.Text, "CH H DELAY", MinDelay, MaxDelayWidth, 0), "0.00000000000")

    End Sub

    Private Sub widthSet1_Click(sender As Object, e As EventArgs) Handles widthSet1.Click

        ' Width uses a lower limit of 0 and the same upper limit as delay, MaxDelayWidth, with a
        ' default of 0.000001 and the same eleven-decimal display.
        widthSet1.Text = Format(setValue(":PULSE1:WIDTH ", widthSet1.Text, "CH A WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet2_Click(sender As Object, e As EventArgs) Handles widthSet2.Click

        widthSet2.Text = Format(setValue(":PULSE2:WIDTH ", widthSet2.Text, "CH B WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet3_Click(sender As Object, e As EventArgs) Handles widthSet3.Click

        widthSet3.Text = Format(setValue(":PULSE3:WIDTH ", widthSet3.Text, "CH C WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet4_Click(sender As Object, e As EventArgs) Handles widthSet4.Click

        widthSet4.Text = Format(setValue(":PULSE4:WIDTH ", widthSet4.Text, "CH D WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet5_Click(sender As Object, e As EventArgs) Handles widthSet5.Click

        widthSet5.Text = Format(setValue(":PULSE5:WIDTH ", widthSet5.Text, "CH E WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet6_Click(sender As Object, e As EventArgs) Handles widthSet6.Click

        widthSet6.Text = Format(setValue(":PULSE6:WIDTH ", widthSet6.Text, "CH F WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet7_Click(sender As Object, e As EventArgs) Handles widthSet7.Click

        widthSet7.Text = Format(setValue(":PULSE7:WIDTH ", widthSet7.Text, "CH G WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub widthSet8_Click(sender As Object, e As EventArgs) Handles widthSet8.Click

        widthSet8.Text = Format(setValue(":PULSE8:WIDTH ", widthSet8.Text, "CH H WIDTH", 0, MaxDelayWidth, 0.000001), "0.00000000000")

    End Sub

    Private Sub waitCount1_Click(sender As Object, e As EventArgs) Handles waitCount1.Click

        ' Wait counts may be 0 (range 0 to MaxCounters, default 0), whereas the burst counts below
        ' start at 1. Both display as whole numbers.
        waitCount1.Text = Format(setValue(":PULSE1:WCO ", waitCount1.Text, "CH A WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount2_Click(sender As Object, e As EventArgs) Handles waitCount2.Click

        waitCount2.Text = Format(setValue(":PULSE2:WCO ", waitCount2.Text, "CH B WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount3_Click(sender As Object, e As EventArgs) Handles waitCount3.Click

        waitCount3.Text = Format(setValue(":PULSE3:WCO ", waitCount3.Text, "CH C WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount4_Click(sender As Object, e As EventArgs) Handles waitCount4.Click

        waitCount4.Text = Format(setValue(":PULSE4:WCO ", waitCount4.Text, "CH D WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount5_Click(sender As Object, e As EventArgs) Handles waitCount5.Click

        waitCount5.Text = Format(setValue(":PULSE5:WCO ", waitCount5.Text, "CH E WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount6_Click(sender As Object, e As EventArgs) Handles waitCount6.Click

        waitCount6.Text = Format(setValue(":PULSE6:WCO ", waitCount6.Text, "CH F WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount7_Click(sender As Object, e As EventArgs) Handles waitCount7.Click

        waitCount7.Text = Format(setValue(":PULSE7:WCO ", waitCount7.Text, "CH G WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub waitCount8_Click(sender As Object, e As EventArgs) Handles waitCount8.Click

        waitCount8.Text = Format(setValue(":PULSE8:WCO ", waitCount8.Text, "CH H WAIT COUNT", 0, MaxCounters, 0), "0")

    End Sub

    Private Sub burstCount1_Click(sender As Object, e As EventArgs) Handles burstCount1.Click

        ' Channel burst count takes 1 to MaxCounters with a default of 5. Like the system burst
        ' count, it is sent as typed and shown rounded to a whole number.
        burstCount1.Text = Format(setValue(":PULSE1:BCO ", burstCount1.Text, "CH A BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

    Private Sub burstCount2_Click(sender As Object, e As EventArgs) Handles burstCount2.Click

        burstCount2.Text = Format(setValue(":PULSE2:BCO ", burstCount2.Text, "CH B BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

    Private Sub burstCount3_Click(sender As Object, e As EventArgs) Handles burstCount3.Click

        burstCount3.Text = Format(setValue(":PULSE3:BCO ", burstCount3.Text, "CH C BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

    Private Sub burstCount4_Click(sender As Object, e As EventArgs) Handles burstCount4.Click

        burstCount4.Text = Format(setValue(":PULSE4:BCO ", burstCount4.Text, "CH D BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

    Private Sub burstCount5_Click(sender As Object, e As EventArgs) Handles burstCount5.Click

        burstCount5.Text = Format(setValue(":PULSE5:BCO ", burstCount5.Text, "CH E BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

    Private Sub burstCount6_Click(sender As Object, e As EventArgs) Handles burstCount6.Click

        ' Follows the same pattern for channel F, addressing PULSE6:BCO with the 1 to MaxCounters
        ' range.
        burstCount6.Text = Format(setValue(":PULSE6:BCO ", burstCount6.Text, "CH F BURST COUNT", 1, MaxCounters, 5), "0")

    End Sub

End Class
