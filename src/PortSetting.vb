''' <summary>
''' Shows the main form's serial port settings for editing and writes them back to it. On load, the
''' shared fields on MainForm fill the controls, with the numeric parity turned into a "code - name"
''' label. Apply stores the edited values and refreshes the main form's baud display, while Cancel
''' closes without changing anything.
''' </summary>
Public Class PortSetting

    Private Sub PortSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()

        ' Parity Combo Box

        Dim parity As String = "0 - None"
        ' A parity value outside 0 to 4 leaves the default "0 - None" shown.
        Select Case MainForm.serialParity
            Case 0
                parity = "0 - None"
            Case 1
                parity = "1 - Odd"
            Case 2
                parity = "2 - Even"
            Case 3
                parity = "3 - Mark"
            Case 4
                parity = "4 - Space"
        End Select

        ' Set GUI elements to existing values

        BaudRateSet.Text = MainForm.serialBaud
        ParitySet.Text = parity
        DataBitSet.Text = MainForm.serialBits
        StopBitSet.Text = MainForm.serialStop
    End Sub

    Private Sub CancelBttn_Click(sender As Object, e As EventArgs) Handles CancelBttn.Click
        Me.Close()
    End Sub

    Private Sub ApplySetBttn_Click(sender As Object, e As EventArgs) Handles ApplySetBttn.Click
        ' Set values of serial port from GUI

        MainForm.serialBaud = BaudRateSet.Text
        MainForm.mainformBaud.Text = BaudRateSet.Text
        ' Keeps only the text before the first space, so "2 - Even" stores 2; the label must keep
        ' its number first.
        MainForm.serialParity = Split(ParitySet.Text, " ")(0)
        MainForm.serialBits = DataBitSet.Text
        MainForm.serialStop = StopBitSet.Text
        Me.Close()
    End Sub
End Class
