''' <summary>
''' Checks which forms the application framework builds at startup. A private subclass calls the
''' splash-screen and main-form creation hooks directly and returns what they set, expecting
''' SplashScreen1 first and Form1 second.
''' </summary>
Public Class StartTests
    ' The application framework calls these two when it starts the program.
    Private Class StartedApplication
        Inherits Cloud_Antivirus_Total_Protection_2016.My.MyApplication

        Public Function SplashAndMain() As System.Windows.Forms.Form()
            OnCreateSplashScreen()
            OnCreateMainForm()
            Return {SplashScreen, MainForm}
        End Function
    End Class

    <Fact>
    Public Sub ShowsSplashScreen1ThenForm1()
        Dim forms = New StartedApplication().SplashAndMain()
        Assert.IsType(Of SplashScreen1)(forms(0))
        Assert.IsType(Of Form1)(forms(1))
    End Sub
End Class
