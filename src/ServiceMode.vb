''' <summary>
''' Password prompt that refuses whatever is typed. Clicking the button or pressing Enter shows the
''' same failure message, clears the box and closes the form.
''' </summary>
Public Class ServiceMode
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox("No Access", MsgBoxStyle.Exclamation, "PASSWORD FAILED")
        TextBox1.Text = ""
        Me.Close()
    End Sub

    Private Sub ServiceMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub
    Private Sub Textbox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Only Enter triggers the refusal; other keys just type into the box.
        If e.KeyCode = Keys.Enter Then
            MsgBox("No Access", MsgBoxStyle.Exclamation, "PASSWORD FAILED")
            TextBox1.Text = ""
            Me.Close()
        End If
    End Sub
End Class
