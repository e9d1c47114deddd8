''' <summary>
''' Opens a file or web address with the desktop's own program. Mono's Process.Start(String) on Unix
''' looks up xdg-open and then fails without starting it, so there the name is handed to xdg-open
''' itself. The screens' Process.Start lines find this class before System.Diagnostics.Process.
''' </summary>
Friend Class Process
    Shared Sub Start(fileName As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
        Else
            System.Diagnostics.Process.Start(fileName)
        End If
    End Sub
End Class
