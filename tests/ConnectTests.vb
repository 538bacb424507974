Imports _500_Series_GUI.My

''' <summary>
''' Drives MainForm's connect button against a StandIn process. Every body runs inside Ui.Run, so
''' each test reaches the same per-thread default form.
''' </summary>
Public Class ConnectTests
    ''' <summary>Connects the main window to the unit on port as a user would.</summary>
    Friend Shared Function Connect(port As String) As _500_Series_GUI.MainForm
        ' MyProject.Forms.MainForm is the default instance for the calling thread, so Connect and
        ' Disconnect only reach the form the tests assert on when called inside Ui.Run.
        Dim main = MyProject.Forms.MainForm
        main.Show()
        main.instList.Text = port
        ' PerformClick runs the click handler to its end before returning, so the form has already
        ' read the unit when Connect returns and callers can assert at once.
        main.ConnectBttn.PerformClick()
        Return main
    End Function

    Friend Shared Sub Disconnect()
        Dim main = MyProject.Forms.MainForm
        ' The same button both connects and disconnects, so clicking it while closed would connect
        ' instead. The IsOpen check makes this a no-op when nothing is open, which lets Finally
        ' blocks call it after a failed connect.
        If main.SerialPort.IsOpen Then main.ConnectBttn.PerformClick()
    End Sub

    <Fact>
    Public Sub Connect577ReadsIdentityListsTypesAndEverySetting()
        ' The arguments after the model describe the unit's channels; the asserts below pin down
        ' the lists and amplitude limits the form derives from them.
        Using unit As New StandIn("577-8", "AT45", "TZ50", "AT20", "AT35", "OPT", "L82", "L130", "TZ50")
            ' These settings are sent straight to the unit before the form connects, so the form's
            ' first read must pick them up. Each command waits for its own reply.
            unit.Send(":PULSE0:MOD BURST", ":PULSE0:PER 0.002", ":PULSE0:GATE:MODE CHPU", ":PULSE0:TRIG:MODE TRIG",
                      ":PULSE0:COUNTER:COUNT CHC", ":PULSE3:DEL 0.5", ":PULSE8:CMOD DCYCLE", ":PULSE2:STAT 1", ":PULSE4:CGAT LOW")
            Ui.Run(Sub()
                       Try
                           ' PortSetting's SystemDelay box is blanked only for this connect and
                           ' put back to "0" in Finally, so later tests see it unchanged.
                           MyProject.Forms.PortSetting.SystemDelay.Text = ""
                           Dim main = Connect(unit.Port)
                           Assert.Equal("STAND-IN Model: 577-8 Serial Number: 0001", main.Text)
                           Assert.Contains("10 MHz", main.SystRefClockSet.Items.Cast(Of String))
                           Assert.Contains("Ch OUTPUT INHIBIT", main.gateMode.Items.Cast(Of String))
                           Assert.Equal({"HIZ", "LOZ"}, main.outputMode1.Items.Cast(Of String))
                           Assert.Equal({"TTL", "ADJ"}, main.outputMode2.Items.Cast(Of String))
                           Assert.Equal({"OPT"}, main.outputMode7.Items.Cast(Of String))
                           Assert.Equal({4.0, 45.0, 5.0, 35.0}, {main.MinCHAmpl(1), main.MaxCHAmpl(1), main.MinCHAmpl(4), main.MaxCHAmpl(4)})
                           Assert.Equal(0.00024, main.MinPeriod)
                           Assert.True(main.RadioBURST.Checked)
                           ' The CHPU sent above is expected back as "Ch PULSE INHIBIT".
                           ' systBurstSet shows 4 although no burst count was sent, so that value
                           ' comes from what DelayUnit reports.
                           Assert.Equal({"0.002", "4", "TRIGGERED", "Ch PULSE INHIBIT", "CHC", "0"},
                                        {main.SystRateSet.Text, main.systBurstSet.Text, main.trigMode.Text, main.gateMode.Text, main.PulseCountSrc.Text, main.PulseCountDisp.Text})
                           ' :PULSE8:CMOD DCYCLE is expected to appear as "DUTY CYCLE", and
                           ' :PULSE4:CGAT LOW as "ACTIVE LOW".
                           Assert.Equal({"0.5", "DUTY CYCLE", "ACTIVE LOW", "128", "HIZ"},
                                        {main.delaySet3.Text, main.channelMode8.Text, main.chGate4.Text, main.MUXBox8.Text, main.outputMode1.Text})
                           ' Only channel 2 was switched on, by :PULSE2:STAT 1. CH8 being enabled
                           ' shows the form enables channel boxes up to the eight channels of a
                           ' 577-8.
                           Assert.True(main.CH2.Checked AndAlso main.CH8.Enabled AndAlso Not main.CH1.Checked)
                           Assert.Equal("1.0", main.devDispFW)
                       Finally
                           ' Runs even when an assert throws, so the shared MainForm and its port
                           ' are free for the next test.
                           Disconnect()
                           MyProject.Forms.PortSetting.SystemDelay.Text = "0"
                       End Try
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Connect575UsesItsListsClockWordsAndFourChannels()
        Using unit As New StandIn("575-4", "TZ50")
            unit.Send(":PULSE0:GATE:MODE CHAN", ":PULSE2:CGAT OUTP")
            Ui.Run(Sub()
                       Try
                           Dim main = Connect(unit.Port)
                           ' A 575 lists EXT10 among its clocks, and its gate lists carry no "Ch "
                           ' prefix, unlike the 577 case above.
                           Assert.Contains("EXT10", main.SystRefClockSet.Items.Cast(Of String))
                           Assert.Equal({"DISABLED", "PULSE INHIBIT", "OUTPUT INHIBIT"}, main.chGate1.Items.Cast(Of String))
                           Assert.False(main.PulseCounter.Visible)
                           Assert.True(main.CH4.Enabled)
                           ' With model 575-4 only four channel boxes are enabled.
                           Assert.False(main.CH5.Enabled)
                           Assert.Equal({"CHANNEL MENU", "OUTPUT INHIBIT"}, {main.gateMode.Text, main.chGate2.Text})
                           ' Setting SelectedIndex raises the combo's change event; the next line
                           ' reads back through GetSetting what the unit now holds.
                           main.SystRefClockSet.SelectedIndex = main.SystRefClockSet.Items.IndexOf("EXT20")
                           main.SystClockOutSet.SelectedIndex = main.SystClockOutSet.Items.IndexOf("20")
                           Assert.Equal({"EXT20", "20"}, {main.GetSetting(":PULSE0:ICL?"), main.GetSetting(":PULSE0:OCL?")})
                           ' Disconnecting and reconnecting shows that the selections are read
                           ' back from the unit on connect, since disconnect clears the form's
                           ' controls.
                           Disconnect()
                           ' Connect returns the same default MainForm, so main still refers to
                           ' the reconnected window.
                           Connect(unit.Port)
                           Assert.Equal({"EXT20", "20"}, {main.SystRefClockSet.Text, main.SystClockOutSet.Text})
                       Finally
                           Disconnect()
                       End Try
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DisconnectClosesClearsAndUnlocksTheKeypad()
        Using unit As New StandIn("577-2", "TZ50")
            Ui.Run(Sub()
                       Dim main = Connect(unit.Port)
                       Assert.Equal("DISCONNECT", main.ConnectBttn.Text)
                       main.ConnectBttn.PerformClick()
                       Assert.False(main.SerialPort.IsOpen)
                       Assert.Equal({"CONNECT", "", "", ""}, {main.ConnectBttn.Text, main.SystRateSet.Text, main.delaySet1.Text, main.devModel})
                       Assert.False(main.SystRateSet.Enabled)
                   End Sub)
            ' Runs on the test thread after Ui.Run has returned. Send opens its own SerialPort on
            ' the unit's path to check that disconnect left the keypad unlocked.
            Assert.Equal("0", unit.Send(":SYST:KLOC?"))
        End Using
    End Sub

    <Fact>
    Public Sub DisconnectDuringTheReadUnlocksAndConnectsAgain()
        Using unit As New StandIn("577-1", "TZ50")
            Ui.Run(Sub()
                       Dim main = MyProject.Forms.MainForm
                       ' Clicks DISCONNECT while the read waits for its last reply, channel 1's multiplex.
                       Dim poll As New System.Windows.Forms.Timer() With {.Interval = 20}
                       AddHandler poll.Tick, Sub()
                                                 ' The tick can only run while Connect's click
                                                 ' handler is still busy, which relies on that
                                                 ' handler pumping messages as it waits. chGate1
                                                 ' filling in is the cue that the read has reached
                                                 ' its last step.
                                                 If main.chGate1.Text = "" Then Exit Sub
                                                 ' The timer is disposed before clicking, so it
                                                 ' cannot tick again and click a second time during
                                                 ' the reconnect below.
                                                 poll.Dispose()
                                                 main.ConnectBttn.PerformClick()
                                             End Sub
                       poll.Start()
                       ' Returns once the interrupted read has unwound; the button must then read
                       ' CONNECT and the unit's keypad must be unlocked.
                       Connect(unit.Port)
                       Assert.Equal("CONNECT", main.ConnectBttn.Text)
                       Assert.Equal("0", unit.Send(":SYST:KLOC?"))
                       Connect(unit.Port)
                       ' A full second read that fills MUXBox1 shows the interrupted read left no
                       ' stale reply behind.
                       Assert.Equal({"DISCONNECT", "1"}, {main.ConnectBttn.Text, main.MUXBox1.Text})
                       Disconnect()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectReportsAShortIdentityAndAMissingPort()
        ' A single comma-separated identity argument, which the form is expected to reject with
        ' its "Error!!!" box.
        Using unit As New StandIn("X,577-8,1234")
            Ui.Run(Sub()
                       Dim caption As String = Nothing
                       ' The answer is queued before the click because the error box is modal and
                       ' would block Connect until closed. The callback records the caption and
                       ' dismisses the box.
                       Ui.Answer("Error!!!", Sub(f)
                                                  caption = f.Text
                                                  Ui.Click(f, "OK")
                                              End Sub)
                       Dim main = Connect(unit.Port)
                       Assert.Equal("Error!!!", caption)
                       Assert.False(main.SerialPort.IsOpen)
                       caption = Nothing
                       ' An empty caption matches any modal form, since the title of the
                       ' missing-port message is not pinned down.
                       Ui.Answer("", Sub(f)
                                          caption = f.Text
                                          Ui.Click(f, "OK")
                                      End Sub)
                       ' No device sits behind this path, so opening the port fails. The test only
                       ' needs some modal box to appear and the button to stay CONNECT.
                       Connect("/tmp/no-such-port")
                       Assert.NotNull(caption)
                       Assert.Equal("CONNECT", main.ConnectBttn.Text)
                   End Sub)
        End Using
    End Sub
End Class
