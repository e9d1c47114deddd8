' Draws a line chart of one coin's price, fetched from the market chart endpoint at
' My.Settings.CoinPriceApi, over a range picked by one group of controls and in a base currency
' picked by another. Each range or currency handler unchecks its siblings, saves the choice under
' the current user's registry key, sets the shared days or currency field and calls loadgraph.
' loadgraph rebuilds the single series from scratch. It does nothing until the Load handler sets
' formloaded, so handlers fired while Load restores choices only set fields, and the graph is
' drawn once afterwards. Option Compare Text makes every string comparison here ignore letter
' case, including the currency Select Case blocks.
Option Compare Text

Imports System.Globalization

Public Class chartingvb

    ''' <summary>
    ''' Range in days, sent to the API and set by the t_ handlers to 1, 7, 31, 92, 365 or 600.
    ''' loadgraph turns 1 into 24 for the hourly chart and back to 1 before its loop, so the next
    ''' call still matches Case 1. Any other value leaves points at 0, so the first index is -1 and
    ''' the Catch path draws an empty series.
    ''' </summary>
    Dim days As Integer

    ''' <summary>
    ''' Lower-case code used in the request URL, the chart title and the per-currency Select Case
    ''' blocks.
    ''' </summary>
    Dim currency As String
    ''' <summary>
    ''' Smallest positive and largest value plotted in the current draw, in display units (whole
    ''' satoshis or eth units, or dollars), used for the Y-axis limits.
    ''' </summary>
    Dim lowestvalue As Decimal
    Dim highestvalue As Decimal
    ''' <summary>
    ''' Stays False during Load so that handlers fired by restoring the saved choices skip the
    ''' network fetch.
    ''' </summary>
    Dim formloaded As Boolean

    Private Sub chartingvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If this changes the state, it fires t_7day_CheckedChanged, which sets days to 7 and
        ' saves it, but its loadgraph call returns at once.
        t_7day.Checked = True

        currency = "usd"
        ' Must come before formloaded is set, for the same reason as the line above. Only the
        ' currency choice is read back here.
        loadsettings()
        formloaded = True
        Application.DoEvents()
        ' This is the first call that actually fetches and draws.
        loadgraph()

        ' loadgraph resets both values at its own start, so these only last until the next draw.
        highestvalue = 0
        lowestvalue = 99999999999999999

    End Sub

    ''' <summary>
    ''' The currency handlers act only on the control that became checked. Unchecking the sibling
    ''' controls fires their handlers too, but those exit because Checked is False.
    ''' </summary>
    Private Sub base_btc_CheckedChanged(sender As Object, e As EventArgs) Handles base_btc.CheckedChanged
        If base_btc.Checked = True Then
            base_usd.Checked = False
            base_eth.Checked = False
            currency = "btc"
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartbase", currency)
            ' Lets the unchecked controls repaint before loadgraph blocks on network requests.
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    ''' <summary>
    ''' Reads the saved currency, defaulting to "usd". Checking the matching control fires its
    ''' handler, which sets currency and writes the same value back. An unknown value checks
    ''' nothing, and currency keeps the "usd" set in Load.
    ''' </summary>
    Sub loadsettings()
        Dim LoadCurrency As String = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "chartbase", "usd"))

        Select Case LoadCurrency
            Case ("usd")
                base_usd.Checked = True
            Case ("eth")
                base_eth.Checked = True
            Case ("btc")
                base_btc.Checked = True
        End Select


    End Sub

    ''' <summary>
    ''' Fetches market data once per sample, picks one price from each response, scales it to
    ''' display units and plots it. The loading overlay covers the chart meanwhile. Any exception
    ''' ends sampling and falls to the Catch block, which still shows the points gathered so far.
    ''' </summary>
    Sub loadgraph()
        If formloaded = False Then
            Exit Sub
        End If
        highestvalue = 0
        ' A sentinel above any expected price, so the first positive value replaces it.
        lowestvalue = 999999999
        loadinglabel.Visible = True
        loadingpanel.Visible = True
        loadinglabel.BringToFront()
        ' Pumps messages so the overlay paints before the blocking requests start.
        Application.DoEvents()
        Dim points As Integer

        ' points is the stride in price pairs between plotted samples: 12 for today's 24 hourly
        ' samples, 24 for 7 or 31 days, and 1 for longer ranges.
        Select Case days
            Case (1)

                Chart1.Titles(1).Text = "Today: Hourly"
                points = 12
                ' Doubles as the sample count, turned back to 1 before the loop.
                days = 24
            Case (7)

                Chart1.Titles(1).Text = "Last 7 Days"
                points = 24

            Case (31)
                Chart1.Titles(1).Text = "Last 31 Days"
                points = 24

            Case (92)
                Chart1.Titles(1).Text = "Last 3 Months"
                points = 1

            Case (365)
                Chart1.Titles(1).Text = "Last Year"
                points = 1


            ' t_all stores 600, which lands in this range.
            Case 366 To 1000
                Chart1.Titles(1).Text = "All History"
                points = 1

        End Select

        Dim newseries As New DataVisualization.Charting.Series

        Chart1.Titles(0).Text = "ETN - " & currency.ToUpper

        ' Drops the previous plot so only one series named "$USD" is shown, whatever the currency.
        If Chart1.Series.IndexOf("$USD") <> -1 Then
            Chart1.Series.RemoveAt(0)
        End If

        newseries.Name = "$USD"
        newseries.ChartType = DataVisualization.Charting.SeriesChartType.Line
        Try
            Dim pointindex As Integer
            ' samplecount keeps the loop count (24 samples for today) and the hourly flag after days
            ' is restored.
            Dim samplecount As Integer = days
            If days = 24 Then
                days = 1
            End If

            Dim n As Integer = 1
            While n < samplecount + 1
                ' n runs 1 to days, so for 7 days the first sample is six days ago and the last is
                ' now.
                Dim sampledate As DateTime = DateTime.Now.AddDays(0 - days + n)
                Dim charttime As String
                If Not samplecount = 24 Then
                    charttime = sampledate.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
                    Chart1.ChartAreas(0).AxisX.Title = "Date"
                Else
                    ' Hours-ago label: n=1 gives 23 and n=24 gives 0.
                    charttime = 24 - n
                    Chart1.ChartAreas(0).AxisX.Interval = 6
                    Chart1.ChartAreas(0).AxisX.Title = "Hours Ago"
                End If

                Dim httpResponse As Net.HttpWebResponse = Nothing
                ' The URL depends only on currency and days, so each pass fetches the same data
                ' and only the index taken from it changes.
                Dim httpRequest As Net.HttpWebRequest = Net.HttpWebRequest.Create(My.Settings.CoinPriceApi & "/coins/electroneum/market_chart?vs_currency=" & currency & "&days=" & days)
                httpResponse = httpRequest.GetResponse
                Dim streamReader As New IO.StreamReader(httpResponse.GetResponseStream)
                Dim responsetext As String = streamReader.ReadToEnd
                httpResponse.Close()

                ' splitarray(1) is the first field's value, which must be the [[time,price],...]
                ' list. Splitting that on commas gives "[[time", "price]", and so on, so odd
                ' indexes hold prices.
                Dim splitarray() As String = Split(responsetext, ":")
                Dim splitarray2 = Split(splitarray(1), ",")

                ' Sample n reads the price of pair n*points-1 (0-based), so points is the stride
                ' in pairs. Example: 7 days with points 24 and n=2 gives index 95, the price of
                ' pair 47. The response must hold at least samplecount*points pairs, or the index
                ' runs past the array and the Catch path plots only the points gathered so far.
                Dim pricepiece = splitarray2(n * 2 * points - 1)
                ' Strips bracket and quote characters, leaving a bare number.
                Dim pricetext = pricepiece.Replace(":", "").Replace("""", "").Replace("]", "").Replace("[", "")

                ' Float style accepts exponent forms such as 1.5E-05, and the invariant culture
                ' requires a period decimal point.
                Dim currencyvalue = Decimal.Parse(pricetext, Globalization.NumberStyles.Float, CultureInfo.InvariantCulture)

                Dim displaysign As String = ""
                Dim sigdig As Integer
                ' Decimal places kept per currency. They also set the unit size for eth and btc
                ' below.
                Select Case currency.ToLower

                    Case ("eth")
                        sigdig = 7
                        Chart1.ChartAreas(0).AxisY.Title = "eths"
                        displaysign = ""
                    Case ("btc")
                        sigdig = 8
                        Chart1.ChartAreas(0).AxisY.Title = "satoshis"
                        displaysign = ""
                    Case ("usd")
                        sigdig = 4
                        displaysign = "$"
                        Chart1.ChartAreas(0).AxisY.Title = "US Dollars"
                End Select

                Dim currencyvaluetext = Math.Round(currencyvalue, sigdig).ToString

                If currency = "eth" Or currency = "btc" Then
                    ' The rounded value is counted in units of sigdig places. For example,
                    ' 0.00000123 BTC rounded to 8 places becomes 123 satoshis.
                    currencyvaluetext = CLng(Math.Round(currencyvalue, sigdig) * 10 ^ sigdig).ToString
                End If

                ' The text is converted back to a number for this comparison and the one below.
                If currencyvaluetext > highestvalue Then
                    highestvalue = currencyvaluetext

                End If

                ' Zero prices are skipped, so they cannot pull the axis minimum to zero.
                If currencyvaluetext < lowestvalue And currencyvaluetext > 0.0 Then
                    lowestvalue = currencyvaluetext
                End If

                ' Series-wide label, overridden by the per-point labels set below.
                newseries.Label = currencyvaluetext

                pointindex = newseries.Points.AddXY(charttime, currencyvaluetext)
                newseries.Font = New Font("Times", 12)
                ' Today (days is 1 again by now), 7 days and 31 days get value labels and square
                ' markers. Longer ranges get neither, so dense lines stay readable.
                If days < 32 Then
                    newseries.Points(pointindex).Label = displaysign & currencyvaluetext
                    newseries.Points(pointindex).MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
                Else
                    newseries.Points(pointindex).Label = Nothing
                    newseries.Points(pointindex).MarkerStyle = DataVisualization.Charting.MarkerStyle.None
                End If
                n += 1
            End While

            ' Y-axis limits come from the extremes tracked in the loop, with a margin per
            ' currency.
            Select Case currency

                Case ("eth")
                    ' Eth spans 90% to 115%, rounded up to tens. For example, lowest 250 and
                    ' highest 300 give 230 and 350.
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Ceiling((Math.Round(lowestvalue / 100 * 90, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Ceiling((Math.Round(highestvalue / 100 * 115, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Interval = 20
                Case ("btc")
                    ' The axis spans 95% to 105% in multiples of 10, with about five steps.
                    ' Example: lowest 100 and highest 200 give 90, 210 and an interval of 19. A
                    ' range under about three sats gives 0, which leaves the interval automatic.
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Floor((Math.Round(lowestvalue / 100 * 95, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Ceiling((Math.Round(highestvalue / 100 * 105, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Interval = Math.Max(0, Math.Ceiling((Math.Round((highestvalue - lowestvalue) / 5, 0)) - 1))
                Case ("usd")
                    ' USD spans 90% to 110% at three places. For example, 0.0100 and 0.0120 give
                    ' 0.009 and 0.013.
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Round(lowestvalue / 100 * 90, 3)
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Round(highestvalue / 100 * 110, 3)
                    Chart1.ChartAreas(0).AxisY.Interval = 0.002
            End Select

            Chart1.Series.Add(newseries)
            Chart1.Series(0).Color = Color.Red
            Chart1.Series(0).BorderWidth = 2
        Catch ex As Exception
            ' Repeats the axis setup and series add from the Try block, so the points plotted
            ' before a failed request or index still appear. Change both blocks together.
            Select Case currency

                Case ("eth")
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Ceiling((Math.Round(lowestvalue / 100 * 90, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Ceiling((Math.Round(highestvalue / 100 * 115, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Interval = 20
                Case ("btc")
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Floor((Math.Round(lowestvalue / 100 * 95, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Ceiling((Math.Round(highestvalue / 100 * 105, 0)) / 10) * 10
                    Chart1.ChartAreas(0).AxisY.Interval = Math.Max(0, Math.Ceiling((Math.Round((highestvalue - lowestvalue) / 5, 0)) - 1))
                Case ("usd")
                    Chart1.ChartAreas(0).AxisY.Minimum = Math.Round(lowestvalue / 100 * 90, 3)
                    Chart1.ChartAreas(0).AxisY.Maximum = Math.Round(highestvalue / 100 * 110, 3)
                    Chart1.ChartAreas(0).AxisY.Interval = 0.002
            End Select

            Chart1.Series.Add(newseries)
            Chart1.Series(0).Color = Color.Red
            Chart1.Series(0).BorderWidth = 2
        End Try

        ' Reached on both paths, so the overlay is hidden after every draw.
        loadinglabel.Visible = False
        loadingpanel.Visible = False

    End Sub

    Private Sub base_eth_CheckedChanged(sender As Object, e As EventArgs) Handles base_eth.CheckedChanged
        If base_eth.Checked = True Then
            base_usd.Checked = False
            base_btc.Checked = False
            currency = "eth"
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartbase", currency)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    ''' <summary>
    ''' Each range handler saves days under "chartdays" and redraws.
    ''' </summary>
    Private Sub t_all_CheckedChanged(sender As Object, e As EventArgs) Handles t_all.CheckedChanged
        If t_all.Checked = True Then
            t_today.Checked = False
            t_1month.Checked = False
            t_7day.Checked = False
            t_3month.Checked = False
            t_1year.Checked = False
            days = 600
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    Private Sub t_1month_CheckedChanged(sender As Object, e As EventArgs) Handles t_1month.CheckedChanged
        If t_1month.Checked = True Then
            t_today.Checked = False
            t_all.Checked = False
            t_7day.Checked = False
            t_3month.Checked = False
            t_1year.Checked = False
            days = 31
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    Private Sub t_7day_CheckedChanged(sender As Object, e As EventArgs) Handles t_7day.CheckedChanged
        If t_7day.Checked = True Then
            t_1month.Checked = False
            t_all.Checked = False
            t_today.Checked = False
            t_3month.Checked = False
            t_1year.Checked = False
            days = 7
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    ''' <summary>
    ''' Stores 1, which loadgraph maps to an hourly chart of 24 samples.
    ''' </summary>
    Private Sub t_today_CheckedChanged(sender As Object, e As EventArgs) Handles t_today.CheckedChanged
        If t_today.Checked = True Then
            t_1month.Checked = False
            t_all.Checked = False
            t_7day.Checked = False
            t_3month.Checked = False
            t_1year.Checked = False
            days = 1
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    Private Sub t_1year_CheckedChanged(sender As Object, e As EventArgs) Handles t_1year.CheckedChanged
        If t_1year.Checked = True Then
            t_1month.Checked = False
            t_all.Checked = False
            t_7day.Checked = False
            t_today.Checked = False
            t_3month.Checked = False
            days = 365
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    Private Sub t_3month_CheckedChanged(sender As Object, e As EventArgs) Handles t_3month.CheckedChanged

        If t_3month.Checked = True Then
            t_1month.Checked = False
            t_all.Checked = False
            t_7day.Checked = False
            t_today.Checked = False
            t_1year.Checked = False
            days = 92
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartdays", days)
            Application.DoEvents()
            loadgraph()
        End If
    End Sub

    ''' <summary>
    ''' Also fires when loadsettings restores "usd", which writes the same value back.
    ''' </summary>
    Private Sub base_usd_CheckedChanged(sender As Object, e As EventArgs) Handles base_usd.CheckedChanged
        If base_usd.Checked = True Then
            base_btc.Checked = False
            base_eth.Checked = False
            currency = "usd"
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "chartbase", currency)
            Application.DoEvents()
            loadgraph()

        End If
    End Sub
End Class
