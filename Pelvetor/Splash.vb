''' <summary>
''' Startbild: läuft in einem eigenen Thread (Main2010.SplashScreen, nur Release), bis Main_Load
''' den Thread nach dem Programmstart beendet.
''' </summary>
Public Class Splash

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Version " & Application.ProductVersion
    End Sub

End Class
