Imports _500_Series_GUI.My

''' <summary>One stand-in unit, a 577 with an AT45 and a TZ50 channel, connected for the whole class.</summary>
Public Class ConnectedUnit
    Implements IDisposable
    ''' <summary>
    ''' One unit shared by every ControlTests test, so each test inherits what earlier ones left
    ''' behind. That is why tests read current values, such as STAT, before toggling.
    ''' </summary>
    Public ReadOnly Unit As New StandIn("577-2", "AT45", "TZ50")

    ''' <summary>
    ''' xUnit builds this fixture once before the first ControlTests test. Connecting inside Ui.Run
    ''' binds the connection to the UI thread's default MainForm.
    ''' </summary>
    Public Sub New()
        Ui.Run(Sub() ConnectTests.Connect(Unit.Port))
    End Sub

    ''' <summary>
    ''' The form disconnects while the unit process is still running; only then does Unit.Dispose
    ''' kill the process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(AddressOf ConnectTests.Disconnect)
        Unit.Dispose()
    End Sub
End Class

''' <summary>
''' Each test drives a control of the already connected MainForm, then reads the unit's value back
''' to show the command was sent.
''' </summary>
Public Class ControlTests
    Implements IClassFixture(Of ConnectedUnit)

    Private Shared ReadOnly Property Main As _500_Series_GUI.MainForm
        Get
            Return MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>
    ''' Routes queries through MainForm.GetSetting rather than StandIn.Send, so it must be called
    ''' inside Ui.Run, where Main resolves to the connected form.
    ''' </summary>
    Private Shared Function Ask(query As String) As String
        Return Main.GetSetting(query)
    End Function

    ''' <summary>Clicks box and types value into the EntryForm it opens; where refused, answers the
    ''' error box. Returns the limits and default the form was given.</summary>
    Private Shared Function Enter(box As Control, value As String, Optional refused As Boolean = False) As Double()
        ' EntryForm is a default instance. Reading MinValue, MaxValue and DefaultVal inside the
        ' answer captures what the clicked control set just before showing it.
        Dim entry = MyProject.Forms.EntryForm
        Dim given As Double() = Nothing
        ' Queued before ClickOn because the click opens EntryForm modally and does not return
        ' until the form closes.
        Ui.Answer("", Sub(f)
                          given = {entry.MinValue, entry.MaxValue, entry.DefaultVal}
                          entry.EntryBox.Text = value
                          ' For a refused value, the error-box answer is tied to f, so it is
                          ' dropped once EntryForm closes and cannot catch a later dialog.
                          If refused Then Ui.Answer("ERROR", Sub(box2) Ui.Click(box2, "OK"), f)
                          Ui.Click(f, "APPLY")
                      End Sub)
        ' Enter accepts any Control, which has no public PerformClick, so ClickOn raises the
        ' protected OnClick instead.
        Ui.ClickOn(box)
        ' Stays Nothing if no modal form appeared before Answer's 30-second limit.
        Return given
    End Function

    Private Shared Sub Choose(list As ComboBox, item As String)
        ' IndexOf gives -1 for an item not in the list, which clears the selection instead of
        ' throwing. Otherwise the change event fires as it would for a user's pick.
        list.SelectedIndex = list.Items.IndexOf(item)
    End Sub

    Private Shared Sub AnswerBox(caption As String, button As String)
        Ui.Answer(caption, Sub(f) Ui.Click(f, button))
    End Sub

    <Fact>
    Public Sub RunStopTogglesTheUnit()
        Ui.Run(Sub()
                   ' Read first because the shared unit may already be running from an earlier
                   ' test.
                   Dim before As String = Ask(":PULSE0:STAT?")
                   Main.RunStopBttn.PerformClick()
                   Dim after As String = Ask(":PULSE0:STAT?")
                   Assert.NotEqual(before, after)
                   ' The button shows the next action: STOP while the unit runs, RUN while it is
                   ' stopped.
                   Assert.Equal(If(after = "1", "STOP", "RUN"), Main.RunStopBttn.Text)
                   Main.RunStopBttn.PerformClick()
                   Assert.Equal(before, Ask(":PULSE0:STAT?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub KeypadLocksAtOnceAndUnlocksOnlyAfterYes()
        Ui.Run(Sub()
                   ' Locks first if needed. Locking needs no confirmation, as the next assert
                   ' shows.
                   If Ask(":SYST:KLOC?") = "0" Then Main.KeyLockBttn.PerformClick()
                   Assert.Equal("1", Ask(":SYST:KLOC?"))
                   ' Unlocking raises a confirmation box, and answering No must leave the lock at
                   ' 1.
                   AnswerBox("KEYPAD UNLOCK WARNING", "No")
                   Main.KeyLockBttn.PerformClick()
                   Assert.Equal("1", Ask(":SYST:KLOC?"))
                   AnswerBox("KEYPAD UNLOCK WARNING", "Yes")
                   Main.KeyLockBttn.PerformClick()
                   Assert.Equal("0", Ask(":SYST:KLOC?"))
                   Main.KeyLockBttn.PerformClick()
                   Assert.Equal("1", Ask(":SYST:KLOC?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SystemModeRateCountsAndClocksReachTheUnit()
        Ui.Run(Sub()
                   Main.RadioBURST.PerformClick()
                   Assert.Equal("BURS", Ask(":PULSE0:MODE?"))
                   Main.RadioSS.PerformClick()
                   Assert.Equal("SING", Ask(":PULSE0:MODE?"))
                   ' Enter returns the limits given to EntryForm: the form's own period bounds and
                   ' a default of 0.0001.
                   Assert.Equal({Main.MinPeriod, Main.MaxPeriod, 0.0001}, Enter(Main.SystRateSet, "0.002"))
                   Assert.Equal("0.002", Ask(":PULSE0:PER?"))
                   ' The unit holds 0.002 while the box shows nine decimals, so the display is
                   ' formatted by the form, not copied from the reply.
                   Assert.Equal("0.002000000", Main.SystRateSet.Text)
                   Enter(Main.systBurstSet, "7")
                   Enter(Main.systDCONset, "8")
                   Enter(Main.systDCOFFset, "9")
                   Assert.Equal({"7", "8", "9"}, {Ask(":PULSE0:BCO?"), Ask(":PULSE0:PCO?"), Ask(":PULSE0:OCO?")})
                   ' Menu words map to unit words: "20 MHz" to 20, "50 MHz" to 50, "Osc Int" to
                   ' SYS.
                   Choose(Main.SystRefClockSet, "20 MHz")
                   Choose(Main.SystClockOutSet, "50 MHz")
                   Assert.Equal({"20", "50"}, {Ask(":PULSE0:ICL?"), Ask(":PULSE0:OCL?")})
                   Choose(Main.SystRefClockSet, "Osc Int")
                   Choose(Main.SystClockOutSet, "T0")
                   Assert.Equal({"SYS", "T0"}, {Ask(":PULSE0:ICL?"), Ask(":PULSE0:OCL?")})
               End Sub)
    End Sub

    <Fact>
    Public Sub TriggerAndGateReachTheUnit()
        Ui.Run(Sub()
                   Choose(Main.trigMode, "TRIGGERED")
                   Choose(Main.TrigEdge, "FALLING")
                   Enter(Main.TrigThresLvl, "3.3")
                   Assert.Equal({"TRIG", "FALL", "3.3"}, {Ask(":PULSE0:TRIG:MODE?"), Ask(":PULSE0:TRIG:EDGE?"), Ask(":PULSE0:TRIG:LEV?")})
                   Choose(Main.gateMode, "Ch OUTPUT INHIBIT")
                   Choose(Main.gateLogic, "ACTIVE LOW")
                   Enter(Main.GateThresLvl, "1.5")
                   ' "Ch OUTPUT INHIBIT" reaches the unit as CHOUTPUTINH and "ACTIVE LOW" as LOW.
                   Assert.Equal({"CHOUTPUTINH", "LOW", "1.5"}, {Ask(":PULSE0:GATE:MOD?"), Ask(":PULSE0:GATE:LOGIC?"), Ask(":PULSE0:GATE:LEV?")})
                   Choose(Main.trigMode, "DISABLED")
                   Assert.Equal("DIS", Ask(":PULSE0:TRIG:MODE?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PulseCounterCountsClearsAndTakesItsSource()
        Ui.Run(Sub()
                   ' At a 0.001 s period, about 300 pulses fall in the 300 ms sleep below. The 250
                   ' to 5000 range leaves room for timing slack on both sides.
                   Enter(Main.SystRateSet, "0.001")
                   ' Starts the unit only if it is stopped, since the button toggles.
                   If Ask(":PULSE0:STAT?") = "0" Then Main.RunStopBttn.PerformClick()
                   Main.CountONOFFBttn.PerformClick()
                   Assert.Equal({"1", "DISABLE COUNT"}, {Ask(":PULSE0:COUN:STAT?"), Main.CountONOFFBttn.Text})
                   ' Sleep blocks the UI thread, but the pulses are produced by the separate unit
                   ' process, so the count still grows.
                   Threading.Thread.Sleep(300)
                   Main.RunStopBttn.PerformClick()
                   ' The displayed count is read on updateCount, after stopping, so it no longer
                   ' moves.
                   Main.updateCount.PerformClick()
                   Assert.InRange(CInt(Main.PulseCountDisp.Text), 250, 5000)
                   Main.CountClear.PerformClick()
                   Assert.Equal("0", Main.PulseCountDisp.Text)
                   Main.CountONOFFBttn.PerformClick()
                   Assert.Equal("0", Ask(":PULSE0:COUN:STAT?"))
                   Choose(Main.PulseCountSrc, "CHB")
                   Assert.Equal("CHB", Ask(":PULSE0:COUNTER:COUNT?"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryChannelControlReachesTheUnit()
        Ui.Run(Sub()
                   ' Toggling guarantees a change, so the event fires whatever state earlier tests
                   ' left.
                   Main.CH2.Checked = Not Main.CH2.Checked
                   Assert.Equal(If(Main.CH2.Checked, "1", "0"), Ask(":PULSE2:STAT?"))
                   Choose(Main.syncTo2, "CHA")
                   ' Output mode is set to ADJ before the level is entered. The test expects entry
                   ' limits of 2 to 20 with default 5 for channel 2.
                   Choose(Main.outputMode2, "ADJ")
                   Assert.Equal({2.0, 20.0, 5.0}, Enter(Main.adjLevel2, "12"))
                   Choose(Main.channelMode2, "DUTY CYCLE")
                   Enter(Main.delaySet2, "0.25")
                   Enter(Main.widthSet2, "0.001")
                   Enter(Main.waitCount2, "3")
                   Enter(Main.burstCount2, "9")
                   Enter(Main.dcON2, "6")
                   Enter(Main.dcOFF2, "7")
                   Choose(Main.chGate2, "ACTIVE HIGH")
                   Enter(Main.MUXBox2, "5")
                   ' The query suffixes follow the order of the expected values. Select is lazy,
                   ' so each Ask runs when Assert.Equal enumerates, still on the UI thread inside
                   ' Run.
                   Dim queries = {"SYNC", "OUTP:MODE", "OUTP:AMPL", "CMODE", "DEL", "WIDTH", "WCO", "BCO", "PCO", "OCO", "CGAT", "MUX"}
                   Assert.Equal({"CHA", "ADJ", "12", "DCYC", "0.25", "0.001", "3", "9", "6", "7", "HIGH", "5"},
                                queries.Select(Function(q) Ask(":PULSE2:" & q & "?")))
               End Sub)
    End Sub

    <Fact>
    Public Sub MemoriesSaveRecallResetAndSanitize()
        Ui.Run(Sub()
                   ' Slot 3 is saved with delay 0.125, then the delay is changed so the recall has
                   ' something to restore.
                   Enter(Main.delaySet1, "0.125")
                   Choose(Main.saveCombo, "3")
                   ' Save and recall each raise a confirmation box that must be answered before
                   ' PerformClick returns.
                   AnswerBox("SAVED SETTINGS", "OK")
                   Main.saveMemoryBttn.PerformClick()
                   Enter(Main.delaySet1, "0.5")
                   Choose(Main.recallCombo, "3")
                   AnswerBox("RECALL SETTINGS", "OK")
                   Main.recallMemoryBttn.PerformClick()
                   Assert.Equal("0.125", Main.delaySet1.Text)
                   Main.FactoryResetBttn.PerformClick()
                   Assert.Equal({"0", "0"}, {Main.delaySet1.Text, Ask(":PULSE1:DEL?")})
                   Enter(Main.delaySet1, "0.25")
                   ' Slot 16 is saved too, so sanitize is checked on two slots.
                   Choose(Main.saveCombo, "16")
                   AnswerBox("SAVED SETTINGS", "OK")
                   Main.saveMemoryBttn.PerformClick()
                   ' Declining the sanitize warning must leave the unit's delay at 0.25.
                   AnswerBox("WARNING!!!", "No")
                   Main.SanitizeBttn.PerformClick()
                   Assert.Equal("0.25", Ask(":PULSE1:DEL?"))
                   AnswerBox("WARNING!!!", "Yes")
                   Main.SanitizeBttn.PerformClick()
                   Assert.Equal("0", Main.delaySet1.Text)
                   ' After sanitize, recalling either slot still gives delay 0, so the saved slots
                   ' are cleared as well as the live settings.
                   For Each slot In {"3", "16"}
                       Choose(Main.recallCombo, slot)
                       AnswerBox("RECALL SETTINGS", "OK")
                       Main.recallMemoryBttn.PerformClick()
                       Assert.Equal("0", Main.delaySet1.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DeviceDisplayAutoUpdateAndUpdate()
        Ui.Run(Sub()
                   ' Setting Checked fires the handler that sends the display mode; the manual
                   ' UpdateDisplay button is hidden while auto update is on.
                   Main.autoUpdate.Checked = True
                   Assert.Equal("ON", Ask(":DISP:MODE?"))
                   Assert.False(Main.UpdateDisplay.Visible)
                   Main.autoUpdate.Checked = False
                   Assert.Equal("OFF", Ask(":DISP:MODE?"))
                   Main.UpdateDisplay.PerformClick()
                   Assert.Equal(Ask(":PULSE1:MUX?"), Main.MUXBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ServiceModeRefusesTheEntry()
        Ui.Run(Sub()
                   Dim refused As Boolean = False
                   ' Answers the password form, with a nested answer for the failure box tied to
                   ' that form.
                   Ui.Answer("Service Mode", Sub(f)
                                                 ' 1234 is expected to be refused; the test only
                                                 ' checks refusal and that ServiceMode ends hidden.
                                                 MyProject.Forms.ServiceMode.TextBox1.Text = "1234"
                                                 Ui.Answer("PASSWORD FAILED", Sub(box)
                                                                                   refused = True
                                                                                   Ui.Click(box, "OK")
                                                                               End Sub, f)
                                                 Ui.Click(f, "OK")
                                             End Sub)
                   Main.ServiceModeToolStripMenuItem.PerformClick()
                   Assert.True(refused)
                   Assert.False(MyProject.Forms.ServiceMode.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DownloadedSettingsUploadBackAfterAReset()
        ' GetTempFileName creates the file up front; it is deleted after Run returns.
        Dim file As String = IO.Path.GetTempFileName()
        Ui.Run(Sub()
                   Enter(Main.delaySet1, "0.75")
                   Choose(Main.channelMode2, "BURST")
                   Choose(Main.gateMode, "PULSE INHIBIT")
                   Main.DownloadSetting(file)
                   ' The file holds one command per line, as the exact line match shows.
                   Assert.Contains(":PULSE1:DEL 0.75", IO.File.ReadAllLines(file))
                   Main.FactoryResetBttn.PerformClick()
                   Assert.Equal("0", Main.delaySet1.Text)
                   ' Uploading after the reset shows the values come from the file. The last
                   ' assert checks they reached the unit, not only the form.
                   Main.UploadSettings(file)
                   Assert.Equal({"0.75", "BURST", "PULSE INHIBIT"}, {Main.delaySet1.Text, Main.channelMode2.Text, Main.gateMode.Text})
                   Assert.Equal("BURS", Ask(":PULSE2:CMODE?"))
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub OutOfLimitsSendsNothingNewAndSyncNeverTakesItsOwnChannel()
        Ui.Run(Sub()
                   Dim before As String = Ask(":PULSE1:OUTP:AMPL?")
                   ' 50 lies outside channel 1's amplitude limits, so the entry is refused and the
                   ' unit keeps its old amplitude.
                   Enter(Main.adjLevel1, "50", refused:=True)
                   Assert.Equal(before, Ask(":PULSE1:OUTP:AMPL?"))
                   ' After CHB, choosing CHA makes the form fall back to T0, both on screen and on
                   ' the unit.
                   Choose(Main.syncTo1, "CHB")
                   Choose(Main.syncTo1, "CHA")
                   Assert.Equal({"T0", "T0"}, {Main.syncTo1.Text, Ask(":PULSE1:SYNC?")})
               End Sub)
    End Sub

    <Fact>
    Public Sub WordAndNumberRules()
        Ui.Run(Sub()
                   ' Each period is turned into a frequency in engineering form: 1/0.0000005 =
                   ' 2,000,000 gives 2.000M, 1/0.004 = 250 gives 250.000, and 1/2 = 0.5 gives
                   ' 500.000m.
                   Assert.Equal({"2.000M", "10.000k", "250.000", "500.000m"},
                                {"0.0000005", "0.0001", "0.004", "2"}.Select(Function(p) Main.evaluateRate(p)))
                   ' An empty mode maps to NORM.
                   Assert.Equal({"SING", "BURST", "DCYCLE", "NORM"},
                                {"SINGLE SHOT", "BURST", "DUTY CYCLE", ""}.Select(Function(m) Main.evaluateCMOD(m)))
                   Assert.Equal({"PULS", "OUTP", "LOW", "HIGH", "DIS"},
                                {"PULSE INHIBIT", "OUTPUT INHIBIT", "ACTIVE LOW", "ACTIVE HIGH", "CHANNEL MENU"}.Select(Function(g) Main.evaluateChGate(g)))
                   ' These map the other way from evaluateChGate; the unit word CHAN reads back as
                   ' DISABLED.
                   Assert.Equal({"PULSE INHIBIT", "ACTIVE LOW", "DISABLED"},
                                {"PULS", "LOW", "CHAN"}.Select(Function(g) Main.getCHGateStat(g)))
               End Sub)
    End Sub
End Class
