''' <summary>
''' Opens the MalBlock form's default instance when Button1 is clicked.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MalBlock.Show()
    End Sub
End Class
