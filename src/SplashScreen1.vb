''' <summary>
''' Shows the application's assembly title in Label1 when the splash screen loads.
''' </summary>
Public Class SplashScreen1
    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Label1.Text = My.Application.Info.Title
    End Sub
End Class
