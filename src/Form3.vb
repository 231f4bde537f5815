''' <summary>
''' A form whose two labels open web pages through Process.Start and whose button closes the form.
''' </summary>
Public Class Form3
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Process.Start("https://www.facebook.com/examplepage")

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        Process.Start("https://www.sample-site.example/")

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
