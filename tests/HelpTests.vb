Imports System.IO

Public Class HelpTests
    Inherits ProgramTest

    <Fact>
    Public Sub NavigatesToTheHelpPageOfTheProgramFolder()
        Using answers As New Dialogs("OK")
            Dim screen As New Global.Sparks.Help
            screen.Show()
            ' Showing Help yields one prompt holding the help page's path under the program
            ' folder, joined with a backslash.
            Assert.Equal(Application.StartupPath & "\Web\help.html", answers.Prompts.Single())
        End Using
        Assert.Contains("Trade History", File.ReadAllText(Path.Combine(Output, "Web", "help.html")))
    End Sub
End Class
