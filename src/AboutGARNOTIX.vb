''' <summary>
''' A form that centers over its parent on load, focuses Button1, and closes when Button1 is
''' clicked.
''' </summary>
Public Class AboutGARNOTIX

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub AboutGARNOTIX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Button1.Focus()

    End Sub
End Class
