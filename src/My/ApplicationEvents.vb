Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' An exception that a screen's event leaves is shown with the choice to go on or to quit, as .NET
        ''' does. Mono finds no interactive session here and would close every window instead.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = False
            Using dialog As New ThreadExceptionDialog(e.Exception)
                If dialog.ShowDialog() = DialogResult.Abort Then End
            End Using
        End Sub
    End Class
End Namespace
