''' <summary>
''' Lets the user edit a number in EntryBox, accept it with Enter or Button1, and closes the form.
''' The text present at load is saved in OldEntry and written back on cancel or when a non-numeric
''' or out-of-range entry is rejected. MinValue, MaxValue and DefaultVal are read when their buttons
''' are clicked or an entry is checked, not at load.
''' </summary>
Public Class EntryForm
    Dim OldEntry As String
    Public MinValue As Double
    Public MaxValue As Double
    Public DefaultVal As Double
    Private Sub EntryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CenterToParent()
        OldEntry = EntryBox.Text
        EntryBox.Select()
    End Sub
    Public Sub EvaluateEntry()
        If Not IsNumeric(EntryBox.Text) Then
            MsgBox("Non-numric Value", MsgBoxStyle.Critical, "ERROR")
            EntryBox.Text = OldEntry
            ' Leaves the form open for a retry; non-numeric text never reaches CDbl below.
            Exit Sub
        End If
        ' Bounds are inclusive: with limits 0 and 10, 10 passes but 10.5 is reverted.
        If (CDbl(EntryBox.Text) >= MinValue And CDbl(EntryBox.Text) <= MaxValue) Then
        Else
            MsgBox("Out of Limits" & vbCr & "Valid: " & MinValue & " - " & MaxValue, MsgBoxStyle.Critical, "ERROR")
            EntryBox.Text = OldEntry
        End If
        ' An out-of-range entry also reaches this line, so the form closes holding OldEntry.
        Me.Close()
    End Sub

    Private Sub EntryBox_KeyDown(sender As Object, e As KeyEventArgs) Handles EntryBox.KeyDown
        If e.KeyCode = Keys.Enter Then EvaluateEntry()
    End Sub

    Private Sub clearBttn_Click(sender As Object, e As EventArgs) Handles clearBttn.Click
        EntryBox.Text = ""
    End Sub

    Private Sub cancelBttn_Click(sender As Object, e As EventArgs) Handles cancelBttn.Click
        EntryBox.Text = OldEntry
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EvaluateEntry()
    End Sub

    Private Sub minBttnEntry_Click(sender As Object, e As EventArgs) Handles minBttnEntry.Click
        ' The Double is implicitly converted to text, as in the two handlers below.
        EntryBox.Text = MinValue
    End Sub

    Private Sub MaxBttnEntry_Click(sender As Object, e As EventArgs) Handles MaxBttnEntry.Click
        EntryBox.Text = MaxValue
    End Sub

    Private Sub defaultBttn_Click(sender As Object, e As EventArgs) Handles defaultBttn.Click
        EntryBox.Text = DefaultVal
    End Sub
End Class
