Imports _500_Series_GUI.My

''' <summary>
''' Tests forms that need no unit: the main window before connecting, the About boxes, EntryForm
''' limits and the port settings.
''' </summary>
Public Class FormsTests
    <Fact>
    Public Sub MainWindowLoadsPortsAndClearedControls()
        Ui.Run(Sub()
                   Dim main = MyProject.Forms.MainForm
                   ' Show runs Load, which is expected to fill instList with one entry per system
                   ' serial port. Counts are compared because port names differ by machine.
                   main.Show()
                   Assert.Equal(MyProject.Computer.Ports.SerialPortNames.Count, main.instList.Items.Count)
                   Assert.Equal("CONNECT", main.ConnectBttn.Text)
                   Assert.False(main.SystRateSet.Enabled)
                   Assert.Equal("", main.delaySet1.Text)
                   Assert.False(main.CH8.Enabled)
                   ' About stays disabled while no device is connected.
                   Assert.False(main.AboutToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutDeviceShowsTheIdentityAndAboutGuiTheVersion()
        Ui.Run(Sub()
                   Dim main = MyProject.Forms.MainForm
                   ' The identity fields are set directly, so About Device can be checked without
                   ' connecting.
                   main.devBrand = "B" : main.devModel = "577-8" : main.devSerial = "S1"
                   main.devFW = "1.2" : main.devFPGA = "3.4" : main.devDispFW = "9.9"
                   Dim shown As String = ""
                   Ui.Answer("About Device", Sub(f)
                                                  shown = MyProject.Forms.AboutDevice.Label1.Text
                                                  Ui.Click(f, "OK")
                                              End Sub)
                   ' The answer above was queued first because the About box is modal.
                   main.DeviceToolStripMenuItem.PerformClick()
                   For Each part In {"B", "577-8", "S1", "1.2", "3.4", "9.9"}
                       Assert.Contains(part, shown)
                   Next
                   Ui.Answer("About GUI", Sub(f)
                                               shown = MyProject.Forms.AboutGUI.Label1.Text
                                               Ui.Click(f, "OK")
                                           End Sub)
                   main.GUIToolStripMenuItem.PerformClick()
                   ' About GUI must contain the assembly version.
                   Assert.Contains(MyProject.Application.Info.Version.ToString, shown)
               End Sub)
    End Sub

    ''' <summary>Shows EntryForm holding 5 with limits 0 to 10, types entry and applies it.</summary>
    Private Function EnterValue(entry As String, Optional closeAfter As Boolean = False) As String
        Dim errorShown As Boolean = False
        Dim entryForm = MyProject.Forms.EntryForm
        ' Reset to 5 within limits 0 to 10 on every call, because the default instance keeps state
        ' from earlier uses.
        entryForm.EntryBox.Text = "5"
        entryForm.MinValue = 0
        entryForm.MaxValue = 10
        entryForm.Text = "VALUE"
        Ui.Answer("VALUE", Sub(f)
                               entryForm.EntryBox.Text = entry
                               ' Queued before APPLY and tied to f, so it expires when EntryForm
                               ' closes; a valid value never triggers it.
                               Ui.Answer("ERROR", Sub(box)
                                                      errorShown = True
                                                      Ui.Click(box, "OK")
                                                      ' Non-numeric input leaves EntryForm open after the
                                                      ' error, so CANCEL closes it. Out-of-limits input
                                                      ' closes on its own.
                                                      If closeAfter Then Ui.Answer("VALUE", Sub(g) Ui.Click(g, "CANCEL"))
                                                  End Sub, f)
                               Ui.Click(f, "APPLY")
                           End Sub)
        ' ShowDialog blocks here while the queued answers type and apply from inside its loop.
        entryForm.ShowDialog()
        ' Gives "7" when accepted and "error:5" when the box restored 5 after an error.
        Return If(errorShown, "error:", "") & entryForm.EntryBox.Text
    End Function

    <Fact>
    Public Sub EntryFormKeepsInLimitsAndRestoresOutOfLimitsAndNonNumeric()
        Ui.Run(Sub()
                   Assert.Equal("7", EnterValue("7"))
                   Assert.Equal("error:5", EnterValue("20"))
                   Assert.Equal("error:5", EnterValue("abc", closeAfter:=True))
               End Sub)
    End Sub

    <Fact>
    Public Sub PortSettingApplyStoresAndCancelDoesNot()
        Ui.Run(Sub()
                   Dim main = MyProject.Forms.MainForm
                   main.Show()
                   Ui.Answer("PortSetting", Sub(f)
                                                 Dim ps = MyProject.Forms.PortSetting
                                                 ' Parity is chosen by its display text; the form is
                                                 ' expected to store only the leading number, 2.
                                                 ps.BaudRateSet.Text = "9600"
                                                 ps.ParitySet.Text = "2 - Even"
                                                 ps.DataBitSet.Text = "7"
                                                 ps.StopBitSet.Text = "2"
                                                 Ui.Click(f, "Apply")
                                             End Sub)
                   main.PortSettingsToolStripMenuItem.PerformClick()
                   ' Apply copies the values to MainForm's serial fields and its baud label.
                   Assert.Equal({"9600", "2", "7", "2", "9600"}, {main.serialBaud, CStr(main.serialParity), main.serialBits, main.serialStop, main.mainformBaud.Text})
                   Ui.Answer("PortSetting", Sub(f)
                                                 MyProject.Forms.PortSetting.BaudRateSet.Text = "4800"
                                                 MyProject.Forms.PortSetting.DataBitSet.Text = "8"
                                                 ' Cancel must leave the values stored by Apply.
                                                 Ui.Click(f, "Cancel")
                                             End Sub)
                   main.PortSettingsToolStripMenuItem.PerformClick()
                   Assert.Equal({"9600", "7"}, {main.serialBaud, main.serialBits})
                   ' Resets the serial fields because MainForm is shared with the tests that
                   ' connect.
                   main.serialBaud = "115200" : main.serialParity = 0 : main.serialBits = "8" : main.serialStop = "1"
                   main.mainformBaud.Text = "115200"
               End Sub)
    End Sub
End Class
