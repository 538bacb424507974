Public Class Splash
    Private Sub Splash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()

        ' Overrides the designer's fixed year, so the end year follows the system clock.
        Label2.Text = "(C)Copyright 2023 - " + Format(System.DateTime.Now, "yyyy")
        Label3.Text = "Version: " + My.Application.Info.Version.ToString
    End Sub
End Class
