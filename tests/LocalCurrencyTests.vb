Imports Sparks

Public Class LocalCurrencyTests
    Inherits ProgramTest

    <Fact>
    Public Sub ChoiceIsKeptPreselectedAndUsedByTheTradeHistoryAndEntry()
        SetValue("IsRegistered", "True")
        SetValue("LocalCurrency", "EUR")
        Dim main As New Form1
        main.Show()
        main.HistoryMenu.PerformClick()
        ' The History menu must put exactly one trade_history page into pagepanel.
        Dim history = main.pagepanel.Controls.OfType(Of trade_history)().Single()
        TradeTests.Save(history.depositbutton, "Mined", "1000", "0", Nothing)
        ' 1000 ETN at 0.01 EUR.
        Assert.Equal("$10.00", history.total_etnvaluelocal.Text)
        Dim preselected As Object = Nothing
        ' The handler acts on the currency dialog that CurrencyMenu opens: it records the
        ' preselected item, picks ZAR and accepts.
        Using answers As New Dialogs(Sub(screen As localcurrency)
                                         preselected = screen.currencybox.SelectedItem
                                         screen.currencybox.SelectedItem = "ZAR"
                                         screen.acceptbuttonx.PerformClick()
                                     End Sub)
            main.CurrencyMenu.PerformClick()
        End Using
        Assert.Equal("EUR", preselected)
        Assert.Equal("ZAR", GetValue("LocalCurrency"))
        ' The open Trade History page shows its totals in the new currency: 1000 ETN at 0.17 ZAR.
        Assert.Equal("$170.00", history.total_etnvaluelocal.Text)
        Dim again As New localcurrency
        again.Show()
        Assert.Equal("ZAR", again.currencybox.SelectedItem)
        Dim entry As New trade_transaction With {.txtype = "Deposit"}
        entry.Show()
        entry.typebox.SelectedItem = "Donate In"
        Assert.Equal("ZAR - ETN exchange rate at time of purchase:", entry.localratetext.Text)
        ' 0.0123 USD at 14.1 ZAR a dollar.
        Assert.Equal("0.17", entry.localratebox.Text)
    End Sub

    <Fact>
    Public Sub AcceptWithNoCurrencySelectedKeepsTheDialogOpen()
        ' XYZ is not in the list, so nothing is preselected, and accepting without a choice leaves
        ' both the dialog and the stored setting unchanged.
        SetValue("LocalCurrency", "XYZ")
        Dim screen As New localcurrency
        screen.Show()
        Assert.Null(screen.currencybox.SelectedItem)
        screen.acceptbuttonx.PerformClick()
        Assert.True(screen.Visible)
        Assert.Equal("XYZ", GetValue("LocalCurrency"))
    End Sub
End Class
