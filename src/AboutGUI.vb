''' <summary>
''' Shows the program's title and the running assembly's version in a dialog centred on its parent,
''' which its button closes.
''' </summary>
Public Class AboutGUI

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub AboutGUI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        ' The version comes from the assembly's own metadata, so it needs no update by hand.
        Label1.Text = "500 Series Digital Delay Generator GUI" & vbCrLf &
            "Version: " & My.Application.Info.Version.ToString
        Button1.Focus()
    End Sub
End Class
