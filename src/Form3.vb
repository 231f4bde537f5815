Public Class Form3
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ' Opens the page in the default browser through the shell.
        Dim proving As String = "https://www.facebook.com/examplepage"

        Process.Start(proving)

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        Dim proving As String = "https://www.sample-site.example/"

        Process.Start(proving)

    End Sub
    ''' <summary>
    ''' Closes only this help window.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
