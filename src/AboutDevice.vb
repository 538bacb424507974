Public Class AboutDevice

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub AboutDevice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        ' Shows the identity read from the unit on connect, and the display firmware read by
        ' Mod577Specific.
        Label1.Text = "Brand: " & MainForm.devBrand & vbCrLf &
            "Model: " & MainForm.devModel & vbCrLf &
            "Serial Number: " & MainForm.devSerial & vbCrLf &
            "Firmware: " & MainForm.devFW & vbCrLf &
            "FPGA: " & MainForm.devFPGA & vbCrLf &
            "Display Firmware: " & MainForm.devDispFW
        Button1.Focus()
    End Sub
End Class
