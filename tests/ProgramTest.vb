' What every test shares: the program's own forms run in a new working folder, against the stand-in
' service hosted here, with the program's registry values restored afterwards; Dialogs answers the
' message and input boxes that the program opens.
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Shared ReadOnly Output As String = AppDomain.CurrentDomain.BaseDirectory
    Protected Shared ReadOnly Service As New StandInService(Path.Combine(Output, "stand-in-data.json"))
    Protected Const SparksKey As String = "HKEY_CURRENT_USER\Software\Sparks"
    Private ReadOnly saved As New Dictionary(Of String, Object)
    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Private ReadOnly startCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "sparks-test-" & Path.GetRandomFileName())

    Shared Sub New()
        ' The sound plays into a file of the working folder (alsa.conf); the opener records its calls.
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Path.Combine(Output, "alsa.conf"))
        Environment.SetEnvironmentVariable("PATH", Output & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Protected Sub New()
        Using key = Registry.CurrentUser.CreateSubKey("Software\Sparks")
            For Each name In key.GetValueNames()
                saved(name) = key.GetValue(name)
            Next
        End Using
        For Each setting In {"CoinPriceApi", "PriceTickerApi", "PaymentCheckApi"}
            Global.Sparks.My.MySettings.Default(setting) = Service.BaseAddress
        Next
        ' The program opens Resources/sparks.ico and its SQLite files relative to the working folder.
        Directory.CreateDirectory(Path.Combine(Folder, "Resources"))
        File.Copy(Path.Combine(Output, "Resources", "sparks.ico"), Path.Combine(Folder, "Resources", "sparks.ico"))
        Environment.CurrentDirectory = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        Environment.CurrentDirectory = startFolder
        Threading.Thread.CurrentThread.CurrentCulture = startCulture
        Using key = Registry.CurrentUser.CreateSubKey("Software\Sparks")
            For Each name In key.GetValueNames()
                key.DeleteValue(name)
            Next
            For Each value In saved
                key.SetValue(value.Key, value.Value)
            Next
        End Using
        Directory.Delete(Folder, True)
    End Sub

    Protected Shared Sub SetValue(name As String, value As Object)
        If value Is Nothing Then
            Registry.CurrentUser.CreateSubKey("Software\Sparks").DeleteValue(name, False)
        Else
            Registry.SetValue(SparksKey, name, value)
        End If
    End Sub

    Protected Shared Function GetValue(name As String) As Object
        Return Registry.GetValue(SparksKey, name, Nothing)
    End Function

    ''' <summary>Makes a service of the program fail: the stand-in answers 404 to its path, to which the program's own path is only a query.</summary>
    Protected Shared Sub Offline(setting As String)
        Global.Sparks.My.MySettings.Default(setting) = Service.BaseAddress & "/offline?"
    End Sub

    ''' <summary>A user whose culture writes numbers with a decimal comma.</summary>
    Protected Shared Sub CommaCulture()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
    End Sub

    ''' <summary>What the program handed to the stand-in opener (stubs/xdg-open), once its log is written.</summary>
    Protected Function Opened() As String
        Dim log = Path.Combine(Folder, "xdg-open.log")
        Dim clock = Stopwatch.StartNew()
        While Not File.Exists(log) AndAlso clock.ElapsedMilliseconds < 10000
            Pump(50)
        End While
        Return File.ReadAllText(log).Trim()
    End Function

    ''' <summary>Lets the forms handle their messages and timers for a while.</summary>
    Protected Shared Sub Pump(milliseconds As Integer)
        Dim clock = Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Class

''' <summary>
''' Answers, in order, the modal boxes that the program opens, from a timer that ticks inside their
''' modal loops. A text answer is typed into an input box, or names the button to press in a message
''' box; a delegate answer is called with a modal form of the program's own. A box met with no answer
''' left is closed, and so is every modal form a minute on, so that a broken job fails instead of
''' waiting. Prompts holds the text of every message and input box met.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As Queue(Of Object)
    ' Held weakly, so that the collector can finalize the boxes once they are closed.
    Private ReadOnly answered As New Runtime.CompilerServices.ConditionalWeakTable(Of Form, Object)
    Public ReadOnly Property Prompts As New List(Of String)
    Private WithEvents Clock As New Timer With {.Interval = 50}
    Private ReadOnly running As Stopwatch = Stopwatch.StartNew()

    Public Sub New(ParamArray answers As Object())
        Me.answers = New Queue(Of Object)(answers)
        Clock.Start()
    End Sub

    Private Sub Answer() Handles Clock.Tick
        If running.Elapsed.TotalMinutes > 1 Then
            Dim late = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
            late?.BeginInvoke(New MethodInvoker(AddressOf late.Close))
            Return
        End If
        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.TryGetValue(f, Nothing))
        If box Is Nothing Then Return
        answered.Add(box, Nothing)
        Dim reply = If(answers.Count > 0, answers.Dequeue(), Nothing)
        If box.GetType().Assembly Is GetType(Global.Sparks.Form1).Assembly Then
            ' Called from the form's own loop, so that a box that it opens meets the next tick.
            box.BeginInvoke(CType(reply, [Delegate]), box)
            Return
        End If
        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Prompts.Add(If(text IsNot Nothing, text.GetValue(box), box.Controls.OfType(Of Label)().First().Text))
        Dim input = box.Controls.OfType(Of TextBox)().FirstOrDefault()
        If input IsNot Nothing AndAlso reply IsNot Nothing Then
            input.Text = reply
            reply = "OK"
        End If
        Dim button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
        If button Is Nothing Then
            box.Close()
        Else
            button.PerformClick()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
