''' <summary>
''' Loads help.html from the Web folder beside the program into WebBrowser1.
''' </summary>
Public Class Help

    Private Sub Help_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uri As String = Application.StartupPath + "\Web\help.html"

        MsgBox(uri)
        WebBrowser1.Navigate(uri)

    End Sub
End Class
