Imports Sparks

Public Class LocalCurrencyTests
    Inherits ProgramTest

    <Fact>
    Public Sub ChoiceIsKeptPreselectedAndUsedByTheTradeEntry()
        SetValue("LocalCurrency", "EUR")
        Dim screen As New localcurrency
        screen.Show()
        Assert.Equal("EUR", screen.currencybox.SelectedItem)
        screen.currencybox.SelectedItem = "GBP"
        screen.acceptbuttonx.PerformClick()
        Assert.Equal("GBP", GetValue("LocalCurrency"))
        Dim again As New localcurrency
        again.Show()
        Assert.Equal("GBP", again.currencybox.SelectedItem)
        Dim entry As New trade_transaction With {.txtype = "Deposit"}
        entry.Show()
        entry.typebox.SelectedItem = "Donate In"
        Assert.Equal("GBP - ETN exchange rate at time of purchase:", entry.localratetext.Text)
        ' 0.0123 USD at 0.78 GBP a dollar.
        Assert.Equal("0.01", entry.localratebox.Text)
    End Sub
End Class
