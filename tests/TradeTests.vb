Imports System.Reflection
Imports Sparks

''' <summary>
''' Tests the trade entry dialog and the history screen. The entry's lists follow its txtype, and
''' choosing a type and method fetches a USD rate from the price ticker service and previews the
''' trade's USD value. Saving adds a row that the history table and its totals show. The Save helper
''' drives the modal entry through Dialogs, filling its fields in the order a user would, while
''' other tests type through posted key messages so that the program's own exception handling runs.
''' The offline and comma-culture cases check that earlier rates and rows stay and that numbers are
''' read and shown per culture.
''' </summary>
Public Class TradeTests
    Inherits ProgramTest

    ''' <summary>
    ''' Items are turned into strings so that whole lists compare with string arrays in order.
    ''' </summary>
    Private Shared Function Items(box As ComboBox) As String()
        Return box.Items.Cast(Of Object)().Select(Function(item) item.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' txtype is set before Show, and the title and lists checked below follow it.
    ''' </summary>
    Private Shared Function Entry(txtype As String) As trade_transaction
        Dim screen As New trade_transaction With {.txtype = txtype}
        screen.Show()
        Return screen
    End Function

    ''' <summary>Saves a trade through the entry screen that Deposit or Withdraw opens, as a user fills it in.</summary>
    Friend Shared Sub Save(button As Button, type As String, amount As String, price As String, tofrom As String, Optional method As String = Nothing)
        ' The fill delegate runs on the modal entry that the button opens; type goes first so that
        ' the method list it rebuilds holds the method chosen after it, and Button1 saves.
        Dim fill = Sub(screen As trade_transaction)
                       screen.typebox.SelectedItem = type
                       If method IsNot Nothing Then screen.methodbox.SelectedItem = method
                       screen.amountbox.Text = amount
                       screen.pricebox.Text = price
                       If tofrom IsNot Nothing Then screen.tofrombox.Text = tofrom
                       screen.Button1.PerformClick()
                   End Sub
        Using answers As New Dialogs(fill)
            ' PerformClick returns only after the modal entry closes, so the Using block stops the
            ' answering timer after the save.
            button.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' GetControlFromPosition gives Nothing for an empty cell, so reading an empty position fails
    ''' here rather than returning text.
    ''' </summary>
    Private Shared Function Cell(history As trade_history, column As Integer, row As Integer) As String
        Return history.historytable.GetControlFromPosition(column, row).Text
    End Function

    <Fact>
    Public Sub DepositAndWithdrawalShowTheirOwnLists()
        Dim deposit = Entry("Deposit")
        Assert.Equal("Deposit Electroneum", deposit.titlebar.Text)
        Assert.Equal({"Exchange: Buy", "Donate In", "Transfer In", "Mined", "Vendor Sale"}, Items(deposit.typebox))
        Assert.Equal({"Donate In", "Buy: Sats", "Buy: Eths", "Buy: USD", "Transfer In: Free"}, Items(deposit.methodbox))
        Dim withdrawal = Entry("Withdraw")
        Assert.Equal("Withdraw Electroneum", withdrawal.titlebar.Text)
        Assert.Equal({"Donate Out", "Exchange: Sell", "Transfer Out", "Purchase Made"}, Items(withdrawal.typebox))
        Assert.Equal({"Donate Out", "Sell: Sats", "Sell: Eths", "Sell: USD", "Transfer Out: Free"}, Items(withdrawal.methodbox))
    End Sub

    <Fact>
    Public Sub ChosenTypeFetchesTheRatesOfTheMethodsCoinAndWorksOutTheValues()
        Dim screen = Entry("Deposit")
        screen.typebox.SelectedItem = "Exchange: Buy"
        ' Choosing a type replaces the method list: "Buy: Sats" becomes "Buy: sats", and a local
        ' entry is added.
        Assert.Equal({"Buy: sats", "Buy: eths", "Buy: USD", "Buy: local"}, Items(screen.methodbox))
        Assert.Equal("USD - BTC exchange rate at time of purchase:", screen.USDratetext.Text)
        ' The 8000 is the service's USD price of BTC.
        Assert.Equal(8000D, Decimal.Parse(screen.usdratebox.Text))
        screen.amountbox.Text = "1000"
        screen.pricebox.Text = "150"
        ' 1000 ETN at 150 sats is 0.0015 BTC, paid at 8000 USD a BTC.
        Assert.Equal("$-12.0000", screen.usdvalueboxX.Text)
        ' A method in another coin fetches that coin's rate and relabels the rate text.
        screen.methodbox.SelectedItem = "Buy: eths"
        Assert.Equal("USD - ETH exchange rate at time of purchase:", screen.USDratetext.Text)
        Assert.Equal(400D, Decimal.Parse(screen.usdratebox.Text))
    End Sub

    <Fact>
    Public Sub SaveRefusesAnAmountOfZero()
        Dim history As New trade_history
        history.Show()
        Dim screen = Entry("Deposit")
        ' A type is chosen but no amount typed, so the save must refuse.
        screen.typebox.SelectedItem = "Mined"
        Using answers As New Dialogs("OK")
            screen.Button1.PerformClick()
            Assert.Equal("Error: ETN Amount must be > 0", answers.Prompts.Single())
        End Using
        ' The refused entry stays open for correction, and the table shows no row.
        Assert.False(screen.IsDisposed)
        history.updatetable()
        Assert.Equal(0, history.historytable.Controls.Count)
    End Sub

    <Fact>
    Public Sub SavedTradesAreListedWithTheirTotalsAndProfit()
        Dim history As New trade_history
        history.Show()
        Save(history.depositbutton, "Exchange: Buy", "1000", "150", "KuCoin")
        Save(history.withdrawbutton, "Exchange: Sell", "400", "160", "HitBTC")
        ' Columns 2 to 8 of row 0, skipping the empty "To" column; the rate shows with one
        ' decimal, and the buy's value is negative.
        Assert.Equal({"Exchange: Buy", "1000", "8000.0", "BTC", "KuCoin", "$-12.0000"},
                     {2, 3, 4, 5, 6, 8}.Select(Function(column) Cell(history, column, 0)))
        ' The deposit's counterpart stands under "From" (column 6), the withdrawal's under "To" (column 7).
        Assert.Equal({"Exchange: Sell", "400", "", "HitBTC", "$5.1200"}, {2, 3, 6, 7, 8}.Select(Function(column) Cell(history, column, 1)))
        ' The withdrawal's $5.1200 is 400 ETN at 160 sats, 0.00064 BTC at 8000 USD; the totals are
        ' 1000 in, 400 out, 600 left.
        Assert.Equal("1000", history.total_etnadded.Text)
        Assert.Equal("400", history.total_etnwithdrawn.Text)
        Assert.Equal("600", history.total_etninwallet.Text)
        ' Totals round to two decimals, where rows show four.
        Assert.Equal("$-12.00", history.total_buyingetnusd.Text)
        Assert.Equal("$5.12", history.total_sellingetnusd.Text)
        ' 600 ETN at 0.0123 USD is worth 7.38, against 6.88 spent: a profit of 0.50, 7.27%.
        Assert.Equal("$7.38", history.total_etnvalueusd.Text)
        ' The 6.88 spent is the 12.00 buying less the 5.12 selling.
        Assert.Equal("$0.50", history.total_profitusd.Text)
        Assert.Equal("7.27%", history.total_profitpercent.Text)
        ' The entry dialogs, once collected, leave the program running.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Pump(300)
        Assert.True(history.Visible)
    End Sub

    <Fact>
    Public Sub RowsSortByAColumnEitherWayAndDelete()
        Dim history As New trade_history
        history.Show()
        ' Three mined deposits at price 0 with no counterpart, saved in the order 9, 10, 8.
        For Each amount In {"9", "10", "8"}
            Save(history.depositbutton, "Mined", amount, "0", Nothing)
        Next
        ' The first row's label is kept to show that sorting rebuilds the table rather than
        ' reordering it.
        Dim listed = history.historytable.GetControlFromPosition(3, 0)
        history.ComboBox1.SelectedItem = "AMOUNT (ETN)"
        ' The amounts are stored as text, so "10" sorts first.
        Assert.Equal({"10", "8", "9"}, Enumerable.Range(0, 3).Select(Function(row) Cell(history, 3, row)))
        Assert.True(listed.IsDisposed)
        ' Mined ETN is valued at the rate of the day, 0.0123 USD.
        Assert.Equal("$0.1230", Cell(history, 8, 0))
        ' Descending reverses the text order: "9", "8", "10".
        history.ComboBox2.SelectedItem = "Descending"
        Assert.Equal({"9", "8", "10"}, Enumerable.Range(0, 3).Select(Function(row) Cell(history, 3, row)))
        ' Column 0 of row 1 holds that row's delete button; deleting "8" leaves two rows, an empty
        ' third position and a total of 9 + 10 = 19.
        CType(history.historytable.GetControlFromPosition(0, 1), Button).PerformClick()
        Assert.Equal({"9", "10"}, Enumerable.Range(0, 2).Select(Function(row) Cell(history, 3, row)))
        Assert.Null(history.historytable.GetControlFromPosition(0, 2))
        Assert.Equal("19", history.total_etnadded.Text)
    End Sub

    <Fact>
    Public Sub ALocalSaleIsValuedAtItsPrice()
        ' The local currency is set before the history opens, so the sale's local price is taken
        ' as USD.
        SetValue("LocalCurrency", "USD")
        Dim history As New trade_history
        history.Show()
        ' 100 ETN at 0.02 local (USD here, whose ETN rate shows as 0.01) is 2, or 200 ETN at 0.0123 USD.
        Save(history.withdrawbutton, "Exchange: Sell", "100", "0.02", "Buyer", "Sell: local")
        ' Dollar signs are trimmed so that the cells compare as numbers: column 8 gives 2.46 and
        ' column 9 gives 2.
        Assert.Equal({2.46D, 2D}, {8, 9}.Select(Function(column) Decimal.Parse(Cell(history, column, 0).TrimStart("$"c))))
    End Sub

    <Fact>
    Public Sub ThePreviewWaitsForATypeAndAnAmountThatReadAsNumbers()
        Dim screen = Entry("Deposit")
        ' A method and an amount typed then cleared, before any type, must not break the preview.
        screen.methodbox.SelectedItem = "Buy: Sats"
        screen.amountbox.Text = "100"
        screen.amountbox.Text = ""
        screen.typebox.SelectedItem = "Exchange: Buy"
        ' Choosing the type after that still fetches the BTC rate.
        Assert.Equal(8000D, Decimal.Parse(screen.usdratebox.Text))
        screen.amountbox.Text = "1000"
        ' The price is emptied and retyped, and the preview still ends at $-12.0000.
        screen.pricebox.Text = ""
        screen.pricebox.Text = "150"
        Assert.Equal("$-12.0000", screen.usdvalueboxX.Text)
        ' An amount of "." that reads as no number leaves the last preview in place.
        screen.amountbox.Text = "."
        Assert.Equal("$-12.0000", screen.usdvalueboxX.Text)
    End Sub

    <Fact>
    Public Sub OfflineTheEntryKeepsItsRatesAndTheHistoryItsRows()
        Dim history As New trade_history
        history.Show()
        Save(history.depositbutton, "Mined", "1000", "0", Nothing)
        ' With the ticker failing, updatetable still lists the saved row and its total.
        Offline("PriceTickerApi")
        history.updatetable()
        Assert.Equal("1000", Cell(history, 3, 0))
        Assert.Equal("1000", history.total_etninwallet.Text)
        ' The entry opens while the ticker is offline; the setting is restored so that choosing
        ' the type fetches the 8000 rate.
        Dim screen = Entry("Withdraw")
        Global.Sparks.My.MySettings.Default("PriceTickerApi") = Service.BaseAddress
        screen.typebox.SelectedItem = "Exchange: Sell"
        Offline("PriceTickerApi")
        ' Taken offline again, the eths method keeps the earlier 8000 instead of fetching 400.
        screen.methodbox.SelectedItem = "Sell: eths"
        Assert.Equal(8000D, Decimal.Parse(screen.usdratebox.Text))
    End Sub

    <Fact>
    Public Sub RatesReadTheServicesPointInACommaCulture()
        CommaCulture()
        Dim history As New trade_history
        history.Show()
        Save(history.depositbutton, "Mined", "1000", "0", Nothing)
        ' 1000 at 0.0123 is 12.30: the service's point-decimal rate is read as 0.0123 and written
        ' back with a comma.
        Assert.Equal("$12,30", history.total_etnvalueusd.Text)
        Assert.Equal("$12,3000", Cell(history, 8, 0))
    End Sub

    ''' <summary>
    ''' Win32 keyboard message codes, posted through the toolkit's internal message queue.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100, WM_KEYUP As Integer = &H101, WM_CHAR As Integer = &H102

    ''' <summary>Posts a key message to a control and lets the message loop handle it, as a key press is.</summary>
    Private Shared Sub Press(box As Control, message As Integer, key As Integer)
        ' Reflection finds the non-public XplatUI.PostMessage and the internal Msg enum, posts the
        ' message to the control's handle, and Pump lets the loop deliver it as a real key press
        ' would be.
        Dim forms = GetType(Control).Assembly
        Dim msg = forms.GetType("System.Windows.Forms.Msg")
        forms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.Static Or BindingFlags.NonPublic, Nothing, {GetType(IntPtr), msg, GetType(IntPtr), GetType(IntPtr)}, Nothing).
            Invoke(Nothing, {box.Handle, [Enum].ToObject(msg, message), New IntPtr(key), IntPtr.Zero})
        Pump(100)
    End Sub

    <Fact>
    Public Sub AnAmountThatIsNoNumberShowsTheErrorOnSaveAndTheEntryGoesOn()
        ' The program's start, My.Application, hands an exception that an event leaves to its dialog.
        Assert.NotNull(Global.Sparks.My.MyProject.Application)
        Dim history As New trade_history
        history.Show()
        Dim screen = Entry("Deposit")
        screen.typebox.SelectedItem = "Mined"
        Using answers As New Dialogs()
            ' Emptied and half typed, the amount leaves the preview as it is.
            Press(screen.amountbox, WM_KEYDOWN, Keys.End)
            Press(screen.amountbox, WM_KEYDOWN, Keys.Back)
            Press(screen.amountbox, WM_CHAR, AscW("."c))
            Assert.Empty(answers.Prompts)
            ' A space down and up clicks the button from the message loop, so the save's exception
            ' reaches the application's handler.
            Press(screen.Button1, WM_KEYDOWN, Keys.Space)
            Press(screen.Button1, WM_KEYUP, Keys.Space)
            ' Shown once and closed, as by Ignore; "Exception details" is the first label of Mono's dialog.
            Assert.Equal({"Exception details"}, answers.Prompts)
        End Using
        ' Back removes the "." and "5" is typed; the save then succeeds, showing the entry still
        ' works after the exception.
        Press(screen.amountbox, WM_KEYDOWN, Keys.Back)
        Press(screen.amountbox, WM_CHAR, AscW("5"c))
        screen.Button1.PerformClick()
        history.updatetable()
        Assert.Equal("5", Cell(history, 3, 0))
    End Sub

End Class
