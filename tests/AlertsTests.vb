Imports System.IO
Imports Sparks

Public Class AlertsTests
    Inherits ProgramTest

    ''' <summary>Adds an alert as a user picks it: exchange, base, mode, value and type.</summary>
    Private Shared Sub Add(screen As Alerts, exchange As String, base As String, mode As String, value As Decimal, type As String)
        screen.exchangebox.SelectedItem = exchange
        screen.basebox.SelectedItem = base
        screen.modebox.SelectedItem = mode
        screen.valuebox.Value = value
        screen.alerttypebox.SelectedItem = type
        screen.addalertbox.PerformClick()
    End Sub

    Private Shared Function Rows(screen As Alerts) As IEnumerable(Of String)
        Dim grid = screen.TableLayoutPanel1
        ' Each row's texts come from columns 1 to 5, because column 0 holds the row's delete
        ' button. Their order is exchange, mode, base, value and type, unlike the input order, so
        ' Add(…"USD", "Above", 0.02…) reads "Kucoin Above USD 0.02 Repeating". ToList takes a
        ' snapshot, so later grid changes leave a returned list unchanged.
        Return Enumerable.Range(0, grid.RowCount).Select(
            Function(row) String.Join(" ", Enumerable.Range(1, 5).Select(Function(column) grid.GetControlFromPosition(column, row).Text))).ToList()
    End Function

    <Fact>
    Public Sub AddsListsAndDeletesAlerts()
        Dim screen As New Alerts
        screen.Show()
        Add(screen, "Kucoin", "USD", "Above", 0.02D, "Repeating")
        Add(screen, "Liquid", "BTC / sats", "Below", 150, "One Off")
        ' A zero value is refused with one message box and adds no row, which the two-row
        ' assertion below confirms.
        Using answers As New Dialogs("OK")
            Add(screen, "Liquid", "BTC / sats", "Below", 0, "One Off")
            Assert.Equal("Error: Value cannot be zero.", answers.Prompts.Single())
        End Using
        Assert.Equal({"Kucoin Above USD 0.02 Repeating", "Liquid Below BTC / sats 150 One Off"}, Rows(screen))
        ' Clicking the delete button in column 0 of the first row removes the Kucoin alert.
        CType(screen.TableLayoutPanel1.GetControlFromPosition(0, 0), Button).PerformClick()
        Assert.Equal({"Liquid Below BTC / sats 150 One Off"}, Rows(screen))
        ' The alerts are kept in the database for the next opening.
        Dim again As New Alerts
        again.Show()
        Assert.Equal(Rows(screen), Rows(again))
    End Sub

    <Fact>
    Public Sub TimerCheckFiresMatchingAlertsAndDeletesOneOffs()
        ' With AlertsSound on, a firing alert plays a sound, and the end of the test finds its
        ' output in alert-sound.raw.
        SetValue("AlertsSound", "True")
        Dim screen As New Alerts
        screen.Show()
        Add(screen, "Coinbene", "BTC / sats", "Below", 1000, "Repeating")
        Add(screen, "Liquid", "ETH / eths", "Equals", 316, "One Off")
        Add(screen, "Kucoin", "USD", "Above", 0.02D, "One Off")
        ' Timertick runs one check directly instead of waiting for Timer1.
        screen.Timertick()
        ' Liquid's price is 0.00000158 BTC, 0.0000316 ETH: both first alerts fire, the third does not.
        Assert.Equal({"Coinbene Below BTC / sats 1000 Repeating", "Kucoin Above USD 0.02 One Off"}, Rows(screen))
        ' The balloon names the Liquid alert, the later of the two that fired.
        Assert.Equal("Price Alert Found." & vbNewLine & "On: Liquid  Equals 316 Eths", screen.NotifyIcon1.BalloonTipText)
        ' The sound device writes its file out when it is closed, which Mono leaves to the collector.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Assert.True(New FileInfo("alert-sound.raw").Length > 0)
    End Sub

    <Fact>
    Public Sub AFailingServiceSkipsTheCheckAndAUsdAlertReadsInACommaCulture()
        ' Under the comma culture the stored value reads back as 0,01 in the row.
        CommaCulture()
        Dim screen As New Alerts
        screen.Show()
        Add(screen, "Kucoin", "USD", "Above", 0.01D, "One Off")
        ' With the price service unreachable, the check fires nothing and the one-off alert stays.
        Offline("CoinPriceApi")
        screen.Timertick()
        Assert.Equal({"Kucoin Above USD 0,01 One Off"}, Rows(screen))
        Global.Sparks.My.MySettings.Default("CoinPriceApi") = Service.BaseAddress
        ' 0.0123 USD is above 0.01: the one-off alert fires and goes.
        screen.Timertick()
        Assert.Empty(Rows(screen))
    End Sub

    <Fact>
    Public Sub EnabledAndSoundAreKept()
        Dim screen As New Alerts
        screen.Show()
        screen.enabledbox.Checked = True
        screen.soundbox.Checked = True
        ' Checking enabledbox starts Timer1 at once.
        Assert.True(screen.Timer1.Enabled)
        Dim again As New Alerts
        again.Show()
        ' A new screen restores both boxes from the settings, and its restored enabled box starts
        ' Timer1 too.
        Assert.True(again.enabledbox.Checked AndAlso again.soundbox.Checked AndAlso again.Timer1.Enabled)
        again.enabledbox.Checked = False
        Assert.False(again.Timer1.Enabled)
        ' Unchecking stops the timer and stores "False" under AlertsEnabled.
        Assert.Equal("False", GetValue("AlertsEnabled"))
    End Sub
End Class
