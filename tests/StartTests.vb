Imports Sparks

''' <summary>
''' Tests program start through Form1. With no IsRegistered value, main opens the registration
''' dialog modally: cancelling it warns and hides main, while a confirmed payment stores
''' IsRegistered and disposes the dialog as main stays open. With a registered user, main shows,
''' each menu entry loads its page into pagepanel, and Currency and Help open their own forms.
''' Delegate answers act on the program's modal forms, and text answers reply to message boxes in
''' the order they appear.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub UnregisteredStartShowsRegistrationAndCancelEndsTheProgram()
        SetValue("IsRegistered", Nothing)
        Dim fromMain As Boolean
        ' The delegate gets the modal registration form and records frommain before pressing
        ' cancel; "OK" then answers the warning box that follows.
        Using answers As New Dialogs(Sub(payment)
                                         fromMain = CType(payment, registration).frommain
                                         CType(payment, registration).cancel.PerformClick()
                                     End Sub, "OK")
            Dim main As New Form1
            main.Show()
            Pump(300)
            Assert.True(fromMain)
            Assert.StartsWith("Warning: Registration is required", answers.Prompts.Single())
            ' Cancelling a registration opened from main hides main.
            Assert.False(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmedPaymentRegistersAndLeavesTheProgramRunning()
        SetValue("IsRegistered", Nothing)
        Dim disposed, stillOpen As Boolean
        Using answers As New Dialogs(Sub(payment As registration)
                                         AddHandler payment.Disposed, Sub() disposed = True
                                         ' Marking the sale id paid lets the dialog's next poll
                                         ' confirm the payment; "OK" dismisses the success box.
                                         Service.MarkPaid(payment.saleidbox.Text)
                                     End Sub, "OK")
            ' Run in a message loop, as My.Application runs Form1, so that the message box is owned
            ' by the registration dialog. A dialog left for the collector to dispose fails off the
            ' UI thread and ends the program.
            Dim main As New Form1
            AddHandler main.Shown, Sub()
                                       ' Collecting and finalizing inside the loop makes a dialog
                                       ' left undisposed fail now, before visibility is read.
                                       GC.Collect()
                                       GC.WaitForPendingFinalizers()
                                       Pump(300)
                                       stillOpen = main.Visible
                                       main.Close()
                                   End Sub
            ' Run returns once the Shown handler closes main and the loop ends.
            Application.Run(main)
            Assert.StartsWith("Success: Payment Confirmed.", answers.Prompts.Single())
        End Using
        ' The registry value is the string "True".
        Assert.Equal("True", GetValue("IsRegistered"))
        Assert.True(disposed)
        Assert.True(stillOpen)
    End Sub

    <Fact>
    Public Sub RegisteredStartOpensTheMainWindowAndEveryMenuEntryItsScreen()
        SetValue("IsRegistered", "True")
        SetValue("ETNWallet", "etn-test-wallet")
        SetValue("AlertsEnabled", "True")
        Dim dialog As String = Nothing
        ' "100" answers the amount prompt that the Request page shows once opened; the delegate
        ' notes the currency dialog's Name and closes it.
        Using answers As New Dialogs("100", Sub(currency)
                                                dialog = currency.Name
                                                currency.Close()
                                            End Sub, "OK")
            Dim main As New Form1
            main.Show()
            Assert.True(main.Visible)
            ' Alerts kept enabled are checked from the start, with no visit to Price Alerts.
            Assert.True(main.pagepanel.Controls.OfType(Of Alerts)().Single().Timer1.Enabled)
            Dim pages = {main.PricesMenu, main.ChartsMenu, main.AlertsMenu, main.HistoryMenu, main.RequestMenu}
            Dim names = {"prices_exchanges", "chartingvb", "Alerts", "trade_history", "RequestETN"}
            For i = 0 To pages.Length - 1
                pages(i).PerformClick()
                ' After each click exactly one page in pagepanel is visible, so switching hides
                ' the previous page.
                Dim shown = main.pagepanel.Controls.OfType(Of Form)().Where(Function(page) page.Visible).Single()
                Assert.Equal(names(i), shown.Name)
            Next
            ' Pages once opened are kept, hidden, so the Alerts timer goes on.
            Assert.Equal(5, main.pagepanel.Controls.Count)
            main.CurrencyMenu.PerformClick()
            Assert.Equal("localcurrency", dialog)
            main.HelpMenu.PerformClick()
            ' Help opens as a form of its own, outside pagepanel.
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(open) open.Name = "Help" AndAlso open.Visible)
        End Using
    End Sub
End Class
