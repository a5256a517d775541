''' <summary>
''' Shows a fixed version label on the splash form when loaded.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblVersion.Text = "Version 1.8"

    End Sub

End Class
