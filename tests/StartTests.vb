Imports Sparks

Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub UnregisteredStartShowsRegistrationAndCancelEndsTheProgram()
        SetValue("IsRegistered", Nothing)
        Dim fromMain As Boolean
        Using answers As New Dialogs(Sub(payment)
                                         fromMain = CType(payment, registration).frommain
                                         CType(payment, registration).cancel.PerformClick()
                                     End Sub, "OK")
            Dim main As New Form1
            main.Show()
            Pump(300)
            Assert.True(fromMain)
            Assert.StartsWith("Warning: Registration is required", answers.Prompts.Single())
            Assert.False(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmedPaymentRegistersAndLeavesTheProgramRunning()
        SetValue("IsRegistered", Nothing)
        Using answers As New Dialogs(Sub(payment) Service.MarkPaid(CType(payment, registration).saleidbox.Text), "OK")
            Dim main As New Form1
            main.Show()
            Pump(300)
            Assert.StartsWith("Success: Payment Confirmed.", answers.Prompts.Single())
            Assert.Equal("True", GetValue("IsRegistered"))
            Assert.True(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RegisteredStartOpensTheMainWindowAndEveryMenuEntryItsScreen()
        SetValue("IsRegistered", "True")
        SetValue("ETNWallet", "etn-test-wallet")
        Dim dialog As String = Nothing
        Using answers As New Dialogs("100", Sub(currency)
                                                dialog = currency.Name
                                                currency.Close()
                                            End Sub, "OK")
            Dim main As New Form1
            main.Show()
            Assert.True(main.Visible)
            Dim pages = {main.PricesMenu, main.ChartsMenu, main.AlertsMenu, main.HistoryMenu, main.RequestMenu}
            Dim names = {"prices_exchanges", "chartingvb", "Alerts", "trade_history", "RequestETN"}
            For i = 0 To pages.Length - 1
                pages(i).PerformClick()
                Dim shown = main.pagepanel.Controls.OfType(Of Form)().Where(Function(page) page.Visible).Single()
                Assert.Equal(names(i), shown.Name)
            Next
            ' Pages once opened are kept, hidden, so the Alerts timer goes on.
            Assert.Equal(5, main.pagepanel.Controls.Count)
            main.CurrencyMenu.PerformClick()
            Assert.Equal("localcurrency", dialog)
            main.HelpMenu.PerformClick()
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(open) open.Name = "Help" AndAlso open.Visible)
        End Using
    End Sub
End Class
