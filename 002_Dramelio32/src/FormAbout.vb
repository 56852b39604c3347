''' <summary>
''' Shows the program name and the Version value in Label1 when the form loads, and Button1 closes
''' it.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Dramelio32" & vbCrLf & "Version: " & Version
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
