' Shows prices for one coin across several exchanges and refreshes them every ten seconds. On load
' the form fetches a ticker list from the configured price API, then starts a timer whose ticks
' repeat the same fetch, and closing the form stops the timer. Each fetch walks the response by
' plain string splitting rather than a JSON parser, keeps only BTC-quoted tickers, and writes ETH,
' BTC, USD and volume figures into the label set of the matching exchange. Option Compare Text
' makes the = and Select Case string tests below case-insensitive.
Option Compare Text
Imports System.IO
Imports System.Net
Imports System.Globalization

Public Class prices_exchanges
    ''' <summary>
    ''' The first fetch runs synchronously before the timer starts, so the labels are filled before
    ''' the first tick, and DoEvents then lets the form handle pending paint messages.
    ''' </summary>
    Private Sub prices_exchanges_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        updateprices()
        Application.DoEvents()
        ' 10000 ms gives one refresh every ten seconds.
        Timer1.Interval = 10000
        Timer1.Start()


    End Sub

    ''' <summary>
    ''' Fetches the tickers list under the configured API base address and updates the labels. It is
    ''' called once from Load and again on every timer tick.
    ''' </summary>
    Sub updateprices()


        Dim request As HttpWebRequest

        Dim response As HttpWebResponse = Nothing
        request = DirectCast(WebRequest.Create(My.Settings.CoinPriceApi & "/coins/electroneum/tickers"), HttpWebRequest)
        ' On a network or HTTP error the labels keep their values until the next tick.
        Try
            response = DirectCast(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException
            ' Closes the error response, when there is one, to release its connection before
            ' leaving.
            ex.Response?.Close()
            Exit Sub
        End Try
        Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
        Dim rawresp As String
        rawresp = reader.ReadToEnd()
        response.Close()
        Dim pieces() As String
        ' Splitting on this key puts the text before each occurrence into its own piece. A
        ' ticker's target value therefore sits in piece i-1, and its identifier value and prices
        ' are read from piece i. If the key never appears, only one piece exists and the loop does
        ' not run.
        pieces = Strings.Split(rawresp, "identifier")
        For i = 1 To pieces.Length - 1
            Dim targetsplit
            targetsplit = Strings.Split(pieces(i - 1), "target")
            Dim targetfields
            targetfields = Strings.Split(targetsplit(1), ",")
            Dim market
            market = targetfields(0).Replace(":", "").Replace(" ", "").Replace("""", "").Replace("}", "").Replace("{", "")
            ' Under Option Compare Text this match is case-insensitive, so "btc" also passes, and
            ' tickers with any other target are skipped.
            If market = "BTC" Then

                Dim fields
                ' Fields are read by fixed comma position, so parsing relies on the response
                ' keeping the same key order. Each split below expects its token in that field,
                ' and a missing token leaves no index 1, raising an exception that is not caught
                ' in this method.
                fields = Strings.Split(pieces(i), ",")
                Dim exchange
                exchange = fields(0).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                Dim btcsplit
                btcsplit = Strings.Split(fields(3), "btc")
                Dim satprice
                ' Example: a field text of {"btc": 0.0000012 splits on "btc" into a second part of
                ' ": 0.0000012", and stripping spaces, colons, quotes and braces leaves 0.0000012.
                ' The invariant culture reads the period as the decimal point under any system
                ' locale.
                satprice = Double.Parse(btcsplit(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", ""), CultureInfo.InvariantCulture)
                Dim ethsplit
                ethsplit = Strings.Split(fields(4), "eth")
                Dim ethprice
                ethprice = Double.Parse(ethsplit(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", ""), CultureInfo.InvariantCulture)
                Dim usdsplit
                usdsplit = Strings.Split(fields(5), "usd")
                Dim usdprice
                usdprice = Double.Parse(usdsplit(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", ""), CultureInfo.InvariantCulture)
                Dim volumesplit
                volumesplit = Strings.Split(fields(7), "volume")
                Dim volumebtcsplit
                ' Volume is split twice, first past the volume key and then past btc inside it, so
                ' only the BTC-converted volume is kept.
                volumebtcsplit = Strings.Split(volumesplit(1), "btc")
                Dim volume
                volume = Double.Parse(volumebtcsplit(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", ""), CultureInfo.InvariantCulture)

                ' Each listed exchange owns four labels: ETH to 7 decimals, BTC to 8, USD to 4
                ' with a dollar sign, and volume to 4. Unlisted exchanges fall to Case Else and
                ' change nothing.
                Select Case exchange.ToLower
                    Case "kucoin"
                        kucoineths.Text = FormatNumber(ethprice, 7)
                        kucoinsats.Text = FormatNumber(satprice, 8)
                        kucoinusdt.Text = "$" & FormatNumber(usdprice, 4)
                        kucoinvol.Text = FormatNumber(volume, 4)
                    Case "cryptopia"
                        cryptopiaeths.Text = FormatNumber(ethprice, 7)
                        cryptopiasats.Text = FormatNumber(satprice, 8)
                        cryptopiausdt.Text = "$" & FormatNumber(usdprice, 4)
                        cryptopiavol.Text = FormatNumber(volume, 4)
                    Case "coinbene"
                        coinbeneeths.Text = FormatNumber(ethprice, 7)
                        coinbenesats.Text = FormatNumber(satprice, 8)
                        coinbeneusdt.Text = "$" & FormatNumber(usdprice, 4)
                        coinbenevol.Text = FormatNumber(volume, 4)
                    Case "hitbtc"
                        hitbtceths.Text = FormatNumber(ethprice, 7)
                        hitbtcsats.Text = FormatNumber(satprice, 8)
                        hitbtcusdt.Text = "$" & FormatNumber(usdprice, 4)
                        hitbtcvol.Text = FormatNumber(volume, 4)
                    Case "huobi"
                        huobieths.Text = FormatNumber(ethprice, 7)
                        huobisats.Text = FormatNumber(satprice, 8)
                        huobiusdt.Text = "$" & FormatNumber(usdprice, 4)
                        huobivol.Text = FormatNumber(volume, 4)
                    Case "sistemkoin"
                        siseths.Text = FormatNumber(ethprice, 7)
                        sissats.Text = FormatNumber(satprice, 8)
                        sisusdt.Text = "$" & FormatNumber(usdprice, 4)
                        sisvol.Text = FormatNumber(volume, 4)
                    Case "trade_ogre"
                        ogreeths.Text = FormatNumber(ethprice, 7)
                        ogresats.Text = FormatNumber(satprice, 8)
                        ogreusdt.Text = "$" & FormatNumber(usdprice, 4)
                        ogrevol.Text = FormatNumber(volume, 4)
                    Case "quoine"
                        liquideths.Text = FormatNumber(ethprice, 7)
                        liquidsats.Text = FormatNumber(satprice, 8)
                        liquidusdt.Text = "$" & FormatNumber(usdprice, 4)
                        liquidvol.Text = FormatNumber(volume, 4)
                    Case Else
                End Select
            End If
        Next i

    End Sub

    Private Sub prices_exchanges_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer keeps further ticks from calling updateprices after the form has
        ' closed.
        Timer1.Stop()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        updateprices()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Each picture box click passes a fixed exchange address to Process.Start, so the site
        ' opens outside the application.
        Process.Start("http://www.coinbene.com")
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Process.Start("http://www.cryptopia.co.nz")
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Process.Start("http://www.hitbtc.com")
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        Process.Start("http://www.huobi.com")
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        Process.Start("http://www.kucoin.com")
    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click
        Process.Start("http://www.liquid.com")
    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        Process.Start("http://www.sistemkoin.com")
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Process.Start("http://www.tradeogre.com")
    End Sub
End Class
