' Event handlers of the main window that turn clicks and list changes into text commands for a
' pulse unit on a serial link. setValue prompts for counts and multiplex values within given
' bounds, SendData sends one-way commands, and GetSetting carries out query and reply exchanges.
' Factory reset, sanitize, memory recall and upload all end by calling ReadDevSetting, so the
' controls show the unit's state after the change. The gate handlers check the shared InitLoad
' flag and send nothing while it is True. Settings can be written to a text file as one set
' command per line and replayed to the unit later.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Threading
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region "CH pulse Width"

    ''' <summary>
    ''' Every count handler in this region follows one pattern: it passes setValue a command prefix,
    ''' the box's current text, a prompt title and the bounds 1 to MaxCounters, then formats the
    ''' result with "0" so the box shows a whole number. The last argument is the same within each
    ''' group: 5 for burst count, 4 for pulse on count and 3 for pulse off count.
    ''' </summary>
    Private Sub burstCount7_Click(sender As Object, e As EventArgs) Handles burstCount7.Click
        burstCount7.Text = Format(setValue(":PULSE7:BCO ", burstCount7.Text, "CH G BURST COUNT", 1, MaxCounters, 5), "0")
    End Sub

    Private Sub burstCount8_Click(sender As Object, e As EventArgs) Handles burstCount8.Click
        burstCount8.Text = Format(setValue(":PULSE8:BCO ", burstCount8.Text, "CH H BURST COUNT", 1, MaxCounters, 5), "0")
    End Sub
    ''' <summary>
    ''' Pulse on count uses the PCO command, so for CH A a value of 10 is sent under the
    ''' ":PULSE1:PCO " prefix.
    ''' </summary>
    Private Sub dcON1_Click(sender As Object, e As EventArgs) Handles dcON1.Click
        dcON1.Text = Format(setValue(":PULSE1:PCO ", dcON1.Text, "CH A PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON2_Click(sender As Object, e As EventArgs) Handles dcON2.Click
        dcON2.Text = Format(setValue(":PULSE2:PCO ", dcON2.Text, "CH B PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON3_Click(sender As Object, e As EventArgs) Handles dcON3.Click
        dcON3.Text = Format(setValue(":PULSE3:PCO ", dcON3.Text, "CH C PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON4_Click(sender As Object, e As EventArgs) Handles dcON4.Click
        dcON4.Text = Format(setValue(":PULSE4:PCO ", dcON4.Text, "CH D PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON5_Click(sender As Object, e As EventArgs) Handles dcON5.Click
        dcON5.Text = Format(setValue(":PULSE5:PCO ", dcON5.Text, "CH E PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON6_Click(sender As Object, e As EventArgs) Handles dcON6.Click
        dcON6.Text = Format(setValue(":PULSE6:PCO ", dcON6.Text, "CH F PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON7_Click(sender As Object, e As EventArgs) Handles dcON7.Click
        dcON7.Text = Format(setValue(":PULSE7:PCO ", dcON7.Text, "CH G PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub

    Private Sub dcON8_Click(sender As Object, e As EventArgs) Handles dcON8.Click
        dcON8.Text = Format(setValue(":PULSE8:PCO ", dcON8.Text, "CH H PULSE ON COUNT", 1, MaxCounters, 4), "0")
    End Sub
    ''' <summary>
    ''' Pulse off count uses the OCO command with the same bounds as the on count.
    ''' </summary>
    Private Sub dcOFF1_Click(sender As Object, e As EventArgs) Handles dcOFF1.Click
        dcOFF1.Text = Format(setValue(":PULSE1:OCO ", dcOFF1.Text, "CH A PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF2_Click(sender As Object, e As EventArgs) Handles dcOFF2.Click
        dcOFF2.Text = Format(setValue(":PULSE2:OCO ", dcOFF2.Text, "CH B PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF3_Click(sender As Object, e As EventArgs) Handles dcOFF3.Click
        dcOFF3.Text = Format(setValue(":PULSE3:OCO ", dcOFF3.Text, "CH C PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF4_Click(sender As Object, e As EventArgs) Handles dcOFF4.Click
        dcOFF4.Text = Format(setValue(":PULSE4:OCO ", dcOFF4.Text, "CH D PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF5_Click(sender As Object, e As EventArgs) Handles dcOFF5.Click
        dcOFF5.Text = Format(setValue(":PULSE5:OCO ", dcOFF5.Text, "CH E PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF6_Click(sender As Object, e As EventArgs) Handles dcOFF6.Click
        dcOFF6.Text = Format(setValue(":PULSE6:OCO ", dcOFF6.Text, "CH F PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF7_Click(sender As Object, e As EventArgs) Handles dcOFF7.Click
        dcOFF7.Text = Format(setValue(":PULSE7:OCO ", dcOFF7.Text, "CH G PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

    Private Sub dcOFF8_Click(sender As Object, e As EventArgs) Handles dcOFF8.Click
        dcOFF8.Text = Format(setValue(":PULSE8:OCO ", dcOFF8.Text, "CH H PULSE OFF COUNT", 1, MaxCounters, 3), "0")
    End Sub

#End Region

#Region "GUI"
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ' Counts ticks; how much time one tick stands for depends on the Timer interval. Mono's
        ' SerialPort never raises DataReceived, so there each tick hands what has arrived on the open
        ' port to it.
        currTime += 1
        ' The Mono test comes first, so on other runtimes this line never touches the port. The
        ' BytesToRead check keeps the handler from running when nothing is waiting. The handler is
        ' passed Nothing as its event args, so it must not rely on e.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso SerialPort.IsOpen AndAlso SerialPort.BytesToRead > 0 Then SerialPort_DataReceived(SerialPort, Nothing)
    End Sub

    Private Sub GARNOTIXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GARNOTIXToolStripMenuItem.Click
        AboutGARNOTIX.ShowDialog()
    End Sub

    Private Sub DeviceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeviceToolStripMenuItem.Click
        AboutDevice.ShowDialog()
    End Sub

    Private Sub GUIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GUIToolStripMenuItem.Click
        AboutGUI.ShowDialog()
    End Sub

    ''' <summary>
    ''' Recalls memory 0 and then rereads every setting so the controls match what the unit loaded.
    ''' </summary>
    Private Sub FactoryResetBttn_Click(sender As Object, e As EventArgs) Handles FactoryResetBttn.Click
        SendData("*RCL 0")
        ReadDevSetting()
    End Sub

    Private Sub SanitizeBttn_Click(sender As Object, e As EventArgs) Handles SanitizeBttn.Click
        ' Only a Yes answer continues; No leaves every memory untouched.
        If MsgBox("About to Clear Memories" + vbCr + "Proceed?", MsgBoxStyle.YesNo, "WARNING!!!") = vbNo Then
            Exit Sub
        End If
        ' Memory 0 is recalled first, so each save in the loop below copies those settings into
        ' memories 1 to Maxmem.
        SendData("*RCL 0")

        '----progress bar display
        ProgressBar.Visible = True
        ProgressBar.Minimum = 0
        ProgressBar.Maximum = Maxmem
        ' With Maxmem = 3, the loop waits 150 ms, sends "*SAV 1", then does the same for 2 and 3.
        ' The sleep runs on the thread that handles the click, so the handler returns only after
        ' about Maxmem × 150 ms.
        For ctr = 1 To Maxmem
            ProgressBar.Value = ctr
            Thread.Sleep(150)
            SendData("*SAV " & ctr)
        Next
        ProgressBar.Value = ProgressBar.Maximum
        ' Maximum goes back to 150 once the loop's range is no longer needed, and the bar is then
        ' hidden.
        ProgressBar.Maximum = 150
        ProgressBar.Visible = False
        '----
        ReadDevSetting()
    End Sub

    Private Sub ServiceModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiceModeToolStripMenuItem.Click
        ServiceMode.ShowDialog()
    End Sub
#End Region
#Region ":CHAN:CGAT"
    ''' <summary>
    ''' Maps a gate list entry to the short token the CGAT command takes. Any text not listed,
    ''' including an empty one, gives "DIS", so an unknown entry still sends a command and turns the
    ''' gate off rather than sending nothing.
    ''' </summary>
    Function evaluateChGate(inValue As String) As String
        Select Case inValue
            Case "DISABLED"
                Return "DIS"
            Case "PULSE INHIBIT"
                Return "PULS"
            Case "OUTPUT INHIBIT"
                Return "OUTP"
            Case "ACTIVE LOW"
                Return "LOW"
            Case "ACTIVE HIGH"
                Return "HIGH"
            Case Else
                Return "DIS"
        End Select
    End Function

    ''' <summary>
    ''' Every gate handler returns early while InitLoad is True, so lists set in code during loading
    ''' send nothing. Otherwise, choosing "OUTPUT INHIBIT" on chGate1 sends ":PULSE1:CGAT OUTP".
    ''' </summary>
    Private Sub chGate1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate1.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE1:CGAT " + evaluateChGate(chGate1.Text))
    End Sub

    Private Sub chGate2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate2.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE2:CGAT " + evaluateChGate(chGate2.Text))
    End Sub

    Private Sub chGate3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate3.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE3:CGAT " + evaluateChGate(chGate3.Text))
    End Sub

    Private Sub chGate4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate4.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE4:CGAT " + evaluateChGate(chGate4.Text))
    End Sub

    Private Sub chGate5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate5.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE5:CGAT " + evaluateChGate(chGate5.Text))
    End Sub

    Private Sub chGate6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate6.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE6:CGAT " + evaluateChGate(chGate6.Text))
    End Sub

    Private Sub chGate7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate7.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE7:CGAT " + evaluateChGate(chGate7.Text))
    End Sub

    Private Sub chGate8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles chGate8.SelectedIndexChanged
        If InitLoad = True Then
            Exit Sub
        End If
        SendData(":PULSE8:CGAT " + evaluateChGate(chGate8.Text))
    End Sub

#End Region
#Region "rearms retrigger mode"
    ''' <summary>
    ''' retrigModeStat is set False just before the test, so the Else branch runs on every call and
    ''' rearmBttn ends hidden.
    ''' </summary>
    Sub getretrigStat()
        retrigModeStat = False
        If retrigModeStat = True Then
            rearmBttn.Visible = True
        Else
            rearmBttn.Visible = False
        End If
    End Sub
    Private Sub retrigMode_Click(sender As Object, e As EventArgs) Handles retrigMode.Click
        ' An empty command is sent only if retrigModeStat is True on entry, and getretrigStat then
        ' sets it False.
        If retrigModeStat = True Then
            SendData("")
        End If
        getretrigStat()
    End Sub
#End Region
#Region "MULTIPLEX"
    ''' <summary>
    ''' Every multiplex box takes 1 to 255. The last argument is a different power of two for each
    ''' channel, from 1 for CH A to 128 for CH H, each a single bit within that range.
    ''' </summary>
    Private Sub MUXBox1_Click(sender As Object, e As EventArgs) Handles MUXBox1.Click
        MUXBox1.Text = Format(setValue(":PULSE1:MUX ", MUXBox1.Text, "MULTIPLEX VALUE for CH A", 1, 255, 1), "0")
    End Sub
    Private Sub MUXBox2_Click(sender As Object, e As EventArgs) Handles MUXBox2.Click
        MUXBox2.Text = Format(setValue(":PULSE2:MUX ", MUXBox2.Text, "MULTIPLEX VALUE for CH B", 1, 255, 2), "0")
    End Sub
    Private Sub MUXBox3_Click(sender As Object, e As EventArgs) Handles MUXBox3.Click
        MUXBox3.Text = Format(setValue(":PULSE3:MUX ", MUXBox3.Text, "MULTIPLEX VALUE for CH C", 1, 255, 4), "0")
    End Sub
    Private Sub MUXBox4_Click(sender As Object, e As EventArgs) Handles MUXBox4.Click
        MUXBox4.Text = Format(setValue(":PULSE4:MUX ", MUXBox4.Text, "MULTIPLEX VALUE for CH D", 1, 255, 8), "0")
    End Sub
    Private Sub MUXBox5_Click(sender As Object, e As EventArgs) Handles MUXBox5.Click
        MUXBox5.Text = Format(setValue(":PULSE5:MUX ", MUXBox5.Text, "MULTIPLEX VALUE for CH E", 1, 255, 16), "0")
    End Sub
    Private Sub MUXBox6_Click(sender As Object, e As EventArgs) Handles MUXBox6.Click
        MUXBox6.Text = Format(setValue(":PULSE6:MUX ", MUXBox6.Text, "MULTIPLEX VALUE for CH F", 1, 255, 32), "0")
    End Sub
    Private Sub MUXBox7_Click(sender As Object, e As EventArgs) Handles MUXBox7.Click
        MUXBox7.Text = Format(setValue(":PULSE7:MUX ", MUXBox7.Text, "MULTIPLEX VALUE for CH G", 1, 255, 64), "0")
    End Sub
    Private Sub MUXBox8_Click(sender As Object, e As EventArgs) Handles MUXBox8.Click
        MUXBox8.Text = Format(setValue(":PULSE8:MUX ", MUXBox8.Text, "MULTIPLEX VALUE for CH H", 1, 255, 128), "0")
    End Sub
#End Region
#Region "BAUD RATES"
    ''' <summary>
    ''' Keeps serialBaud and the port settings window's baud box in step with the choice made here.
    ''' </summary>
    Private Sub mainformBaud_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mainformBaud.SelectedIndexChanged
        serialBaud = mainformBaud.Text
        PortSetting.BaudRateSet.Text = mainformBaud.Text
    End Sub
#End Region
#Region "Memory Saves"
    Private Sub saveMemoryBttn_Click(sender As Object, e As EventArgs) Handles saveMemoryBttn.Click
        ' The memory number is taken straight from saveCombo's text. The confirmation appears once
        ' SendData returns, whatever the unit answers.
        SendData("*SAV " + saveCombo.Text)
        MsgBox("Current Setting is Saved" + vbCr + "Memory #" + saveCombo.Text, MsgBoxStyle.Information, "SAVED SETTINGS")
    End Sub
    Private Sub recallMemoryBttn_Click(sender As Object, e As EventArgs) Handles recallMemoryBttn.Click
        ' MsgBox is modal, so ReadDevSetting runs only after the user closes the message.
        SendData("*RCL " + recallCombo.Text)
        MsgBox("Setting on Memory #" + recallCombo.Text + " has been loaded", MsgBoxStyle.Information, "RECALL SETTINGS")
        ReadDevSetting()
    End Sub


#End Region

#Region "device saving"


    Private Sub UploadSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadSettingsToolStripMenuItem.Click
        ' A cancelled dialog does nothing. Using disposes the dialog on either path.
        Using dialog As New OpenFileDialog With {.Filter = "Settings (*.txt)|*.txt|All files (*.*)|*.*"}
            If dialog.ShowDialog() = DialogResult.OK Then UploadSettings(dialog.FileName)
        End Using
    End Sub

    Private Sub DownloadSettingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadSettingToolStripMenuItem.Click
        ' The chosen file name goes to DownloadSetting, which replaces any file already there.
        Using dialog As New SaveFileDialog With {.Filter = "Settings (*.txt)|*.txt|All files (*.*)|*.*"}
            If dialog.ShowDialog() = DialogResult.OK Then DownloadSetting(dialog.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Reads the system and channel settings that ReadDevSetting reads (run state and keypad lock
    ''' aside) and writes them to fileName, one set command a line, such as ":PULSE1:DEL 0.000001".
    ''' </summary>
    Public Sub DownloadSetting(fileName As String)
        ' Builds 13 system queries under PULSE0, then 13 per channel. With ChCount = 8, that makes
        ' 13 + 8 × 13 = 117 queries, and the file gets that many lines.
        Dim queries As New List(Of String)
        For Each key As String In {"PER", "BCO", "PCO", "OCO", "ICL", "OCL", "MODE", "TRIG:MODE", "TRIG:EDGE", "TRIG:LEV", "GATE:MOD", "GATE:LOGIC", "GATE:LEV"}
            queries.Add(":PULSE0:" & key)
        Next
        For ch As Integer = 1 To ChCount
            For Each key As String In {"STAT", "SYNC", "OUTP:MODE", "OUTP:AMPL", "CMODE", "DEL", "WIDTH", "BCO", "WCO", "PCO", "OCO", "CGAT", "MUX"}
                queries.Add(":PULSE" & ch & ":" & key)
            Next
        Next
        Dim lines As New List(Of String)
        For Each query As String In queries
            ' Each query is sent with "?" appended, and its reply is joined to the query with a
            ' space. For example, ":PULSE2:MUX" answered with "2" becomes ":PULSE2:MUX 2", which
            ' is the form UploadSettings sends back unchanged.
            lines.Add(query & " " & GetSetting(query & "?"))
        Next
        ' The file is written only after every query has been answered, in the same order as the
        ' list above: system lines first, then channel 1 onward.
        System.IO.File.WriteAllLines(fileName, lines)
    End Sub

    ''' <summary>
    ''' Sends each line of fileName to the unit, waiting for its reply, then rereads the window.
    ''' </summary>
    Public Sub UploadSettings(fileName As String)
        ' Lines are trimmed, and blank or whitespace-only lines are skipped. The rest go out in
        ' file order, so a file from DownloadSetting sets the PULSE0 values before any channel.
        For Each line As String In System.IO.File.ReadAllLines(fileName)
            If Trim(line) <> "" Then GetSetting(Trim(line))
        Next
        ' The window is reread once, after the whole file has been sent.
        ReadDevSetting()
    End Sub
#End Region

    ''' <summary>
    ''' Checking the box hides the manual update button and turns the display mode ON. Clearing it
    ''' shows the button and turns the mode OFF. Either way, the current contents of indata are then
    ''' printed to the debug output.
    ''' </summary>
    Private Sub autoUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles autoUpdate.CheckedChanged
        If autoUpdate.Checked = True Then
            UpdateDisplay.Visible = False
            SendData(":DISP:MODE ON")
        Else
            UpdateDisplay.Visible = True
            SendData(":DISP:MODE OFF")
        End If
        Debug.Print(indata)
    End Sub

#Region "ProgressBar and Updates"
    Sub doupdateDisplay()

        ' Reached only from UpdateDisplay, which is visible only while autoUpdate is unchecked. It
        ' sends the update query and prints indata as it stands.
        SendData(":DISP:UPDATE?")
        Debug.Print(indata)
    End Sub
    Private Sub UpdateDisplay_Click(sender As Object, e As EventArgs) Handles UpdateDisplay.Click
        doupdateDisplay()
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the components throws. The
        ' components are disposed only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
