''' <summary>
''' The main window: its menu opens every screen. The page screens open inside pagepanel, one shown
''' at a time; a page once opened is only hidden, so the Alerts timer goes on checking.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' registration_FormClosed ends the program unless the payment was confirmed.
        If Not CBool(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "IsRegistered", False)) Then
            Using payment As New registration
                payment.frommain = True
                payment.ShowDialog()
            End Using
        End If
        ' The Alerts page is opened at start, so that alerts kept enabled are checked from the start.
        If CBool(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "IsRegistered", False)) Then ShowPage(Alerts)
    End Sub

    Sub ShowPage(page As Form)
        If page.TopLevel Then
            page.TopLevel = False
            page.FormBorderStyle = FormBorderStyle.None
            page.Dock = DockStyle.Fill
            pagepanel.Controls.Add(page)
        End If
        For Each other As Control In pagepanel.Controls
            If other IsNot page Then other.Hide()
        Next
        page.Show()
        page.BringToFront()
    End Sub

    Private Sub PricesMenu_Click(sender As Object, e As EventArgs) Handles PricesMenu.Click
        ShowPage(prices_exchanges)
    End Sub

    Private Sub ChartsMenu_Click(sender As Object, e As EventArgs) Handles ChartsMenu.Click
        ShowPage(chartingvb)
    End Sub

    Private Sub AlertsMenu_Click(sender As Object, e As EventArgs) Handles AlertsMenu.Click
        ShowPage(Alerts)
    End Sub

    Private Sub HistoryMenu_Click(sender As Object, e As EventArgs) Handles HistoryMenu.Click
        ShowPage(trade_history)
    End Sub

    Private Sub RequestMenu_Click(sender As Object, e As EventArgs) Handles RequestMenu.Click
        ShowPage(RequestETN)
    End Sub

    Private Sub CurrencyMenu_Click(sender As Object, e As EventArgs) Handles CurrencyMenu.Click
        Using currency As New localcurrency
            currency.ShowDialog()
        End Using
        ' A Trade History page opened before shows its totals in the chosen currency.
        pagepanel.Controls.OfType(Of trade_history)().FirstOrDefault()?.updatetable()
    End Sub

    Private Sub HelpMenu_Click(sender As Object, e As EventArgs) Handles HelpMenu.Click
        Help.Show()
    End Sub
End Class
