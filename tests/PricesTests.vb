Imports System.Reflection
Imports Sparks

''' <summary>
''' Checks the exchange prices screen. On Show it fills each exchange's labels from the price
''' service, and a failed fetch leaves them as they are until updateprices runs against the service
''' again. Numbers follow the thread's culture, and a logo click sends the exchange's address to the
''' opener.
''' </summary>
Public Class PricesTests
    Inherits ProgramTest

    <Fact>
    Public Sub FillsEachExchangeRowFromTheTickers()
        Dim screen As New prices_exchanges
        screen.Show()
        ' Each row is computed by the stand-in from its data file: BTC price, then ETH and USD at
        ' 8000 USD a BTC and 400 USD an ETH, then the volume in BTC.
        Assert.Equal("0.00000154", screen.kucoinsats.Text)
        Assert.Equal("0.0000308", screen.kucoineths.Text)
        Assert.Equal("$0.0123", screen.kucoinusdt.Text)
        Assert.Equal("23.4612", screen.kucoinvol.Text)
        Dim sats = {screen.cryptopiasats, screen.coinbenesats, screen.hitbtcsats, screen.huobisats,
                    screen.sissats, screen.ogresats, screen.liquidsats}
        Assert.Equal({"0.00000156", "0.00000153", "0.00000155", "0.00000152", "0.00000157", "0.00000151", "0.00000158"},
                     sats.Select(Function(label) label.Text))
    End Sub

    <Fact>
    Public Sub AFailingServiceLeavesTheRowsUntilTheNextRefresh()
        ' Offline makes the first fetch, the one Show runs, get a 404 answer.
        Offline("CoinPriceApi")
        Dim screen As New prices_exchanges
        screen.Show()
        Dim empty = screen.kucoinsats.Text
        ' With the setting back on the service, a direct updateprices call fetches again, so the
        ' label must now differ from what the failed load left.
        Global.Sparks.My.MySettings.Default("CoinPriceApi") = Service.BaseAddress
        screen.updateprices()
        Assert.NotEqual(empty, screen.kucoinsats.Text)
    End Sub

    <Fact>
    Public Sub PricesShowInTheUsersCulture()
        CommaCulture()
        Dim screen As New prices_exchanges
        screen.Show()
        Assert.Equal("0,00000154", screen.kucoinsats.Text)
        Assert.Equal("$0,0123", screen.kucoinusdt.Text)
    End Sub

    <Fact>
    Public Sub LogoClickOpensTheExchangesSite()
        Dim screen As New prices_exchanges
        screen.Show()
        ' OnClick is protected, so reflection raises the PictureBox's click without any mouse
        ' event.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(screen.PictureBox9, {EventArgs.Empty})
        Assert.Equal("http://www.kucoin.com", Opened())
        Assert.True(screen.Visible)
    End Sub
End Class
