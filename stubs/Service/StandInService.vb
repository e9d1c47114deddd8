' A stand-in, on this machine's loopback, for the three outside services that Sparks calls and that
' cannot be reached here: the coin-price service (tickers and market charts), the price-ticker
' service with currency conversion, and the vendor payment check. Every answer is computed from the
' request and the data file (prices, currency rates, exchanges and a short price history), in the
' layout that the program's own parsing reads. A payment is unpaid unless the hosting code marked it.
Imports System.Globalization
Imports System.Net
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class StandInService
    Implements IDisposable

    ''' <summary>The vendor's secret that the program signs its payment checks with.</summary>
    Public Const VendorSecret As String = "YOUR_ETN_SECRET_KEY"

    Private ReadOnly data As JObject
    ''' <summary>The price history, oldest first: days ago and USD price.</summary>
    Private ReadOnly points As List(Of (Days As Double, Usd As Decimal))
    Private ReadOnly listener As New HttpListener
    Private ReadOnly paid As New HashSet(Of String)

    Public ReadOnly Property BaseAddress As String

    Public Sub New(dataFile As String)
        data = JObject.Parse(IO.File.ReadAllText(dataFile))
        points = data("history").Select(Function(p) (Days:=p(0).Value(Of Double)(), Usd:=p(1).Value(Of Decimal)())).
                 OrderByDescending(Function(p) p.Days).ToList()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        BaseAddress = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        listener.Prefixes.Add(BaseAddress & "/")
        listener.Start()
        Dim worker As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>From now on the payment check answers this payment id as paid.</summary>
    Public Sub MarkPaid(paymentId As String)
        SyncLock paid
            paid.Add(paymentId)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When Not listener.IsListening
                Return
            End Try
            Dim status = 200
            Dim body As String
            Try
                body = Answer(context.Request, status)
            Catch ex As Exception
                status = 500
                body = JsonConvert.SerializeObject(New With {.error = ex.Message})
            End Try
            Dim bytes = Text.Encoding.UTF8.GetBytes(body)
            context.Response.StatusCode = status
            context.Response.ContentType = "application/json"
            ' Chunked, as web services commonly answer.
            context.Response.SendChunked = True
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End While
    End Sub

    Private Function Answer(request As HttpListenerRequest, ByRef status As Integer) As String
        Dim path = request.Url.AbsolutePath.TrimEnd("/"c)
        If path.EndsWith("/coins/electroneum/tickers") Then Return Tickers()
        If path.EndsWith("/coins/electroneum/market_chart") Then
            ' A days value of max, which the real coin-price service accepts, fails Integer.Parse
            ' here, so Serve answers 500 with the exception's message.
            Return MarketChart(request.QueryString("vs_currency"), Integer.Parse(request.QueryString("days")))
        End If
        If path.Contains("/ticker/") Then Return Ticker(Integer.Parse(path.Split("/"c).Last()), request.QueryString("convert"), status)
        If path.EndsWith("/vendor/check-payment") AndAlso request.HttpMethod = "POST" Then Return PaymentCheck(request, status)
        status = 404
        Return JsonConvert.SerializeObject(New With {.error = "not found"})
    End Function

    Private Function UsdPrice(symbol As String) As Decimal
        If symbol.ToUpperInvariant() = "USD" Then Return 1D
        Return data("coins").Children().First(Function(c) c.Value(Of String)("symbol") = symbol.ToUpperInvariant()).Value(Of Decimal)("usd")
    End Function

    Private Shared Function Plain(value As Decimal, places As Integer) As JRaw
        Return New JRaw(value.ToString("F" & places, CultureInfo.InvariantCulture))
    End Function

    ''' <summary>A USD amount in BTC (8 places), ETH (7 places) and USD.</summary>
    Private Function Converted(usd As Decimal) As JObject
        Return New JObject(New JProperty("btc", Plain(usd / UsdPrice("BTC"), 8)),
                           New JProperty("eth", Plain(usd / UsdPrice("ETH"), 7)),
                           New JProperty("usd", Plain(usd, 6)))
    End Function

    ''' <summary>One ETN/BTC ticker per exchange of the data file.</summary>
    Private Function Tickers() As String
        Dim list As New JArray
        For Each exchange In data("exchanges")
            Dim btc = exchange.Value(Of Decimal)("btc")
            Dim volume = exchange.Value(Of Decimal)("volume")
            Dim usd = btc * UsdPrice("BTC")
            list.Add(New JObject(
                New JProperty("base", "ETN"),
                New JProperty("target", "BTC"),
                New JProperty("market", New JObject(New JProperty("name", exchange("name")),
                                                    New JProperty("identifier", exchange("identifier")),
                                                    New JProperty("has_trading_incentive", False))),
                New JProperty("last", Plain(btc, 8)),
                New JProperty("converted_last", Converted(usd)),
                New JProperty("volume", Plain(volume, 2)),
                New JProperty("converted_volume", Converted(usd * volume))))
        Next
        Return New JObject(New JProperty("name", "Electroneum"), New JProperty("tickers", list)).ToString(Formatting.None)
    End Function

    ''' <summary>The USD price the given number of days ago, interpolated in the history.</summary>
    Private Function HistoryPrice(daysAgo As Double) As Decimal
        ' The history points are the only prices. Between two points the price moves in a straight
        ' line, and times beyond either end take that end's price. For example, points at 7 days
        ' ago (0.0118) and 0 days ago (0.0123) give 0.01205 for 3.5 days ago.
        If daysAgo >= points(0).Days Then Return points(0).Usd
        For i = 1 To points.Count - 1
            If daysAgo >= points(i).Days Then
                Dim share = CDec((daysAgo - points(i).Days) / (points(i - 1).Days - points(i).Days))
                Return points(i).Usd + (points(i - 1).Usd - points(i).Usd) * share
            End If
        Next
        Return points.Last().Usd
    End Function

    ''' <summary>Prices in the asked currency: every 5 minutes for 1 day, hourly up to 90 days, daily beyond.</summary>
    Private Function MarketChart(currency As String, days As Integer) As String
        Dim interval = If(days = 1, TimeSpan.FromMinutes(5), If(days <= 90, TimeSpan.FromHours(1), TimeSpan.FromDays(1)))
        Dim count = CInt(TimeSpan.FromDays(days).Ticks \ interval.Ticks)
        Dim now = DateTime.UtcNow
        Dim prices As New JArray, caps As New JArray, volumes As New JArray
        ' Market caps and volumes here are the price times the file's fixed supply and times the
        ' summed exchange volume, so they follow the price exactly instead of moving on their own.
        Dim supply = data.Value(Of Decimal)("supply")
        Dim dailyVolume = data("exchanges").Sum(Function(e) e.Value(Of Decimal)("volume"))
        For i = count - 1 To 0 Step -1
            Dim time = now.AddTicks(-interval.Ticks * i)
            Dim milliseconds = CLng((time - New DateTime(1970, 1, 1)).TotalMilliseconds)
            Dim price = HistoryPrice(interval.TotalDays * i) / UsdPrice(currency)
            prices.Add(New JArray(milliseconds, Plain(price, 10)))
            caps.Add(New JArray(milliseconds, Plain(price * supply, 2)))
            volumes.Add(New JArray(milliseconds, Plain(price * dailyVolume, 2)))
        Next
        Return New JObject(New JProperty("prices", prices), New JProperty("market_caps", caps),
                           New JProperty("total_volumes", volumes)).ToString(Formatting.None)
    End Function

    ''' <summary>The coin's price in USD and in the asked currency, pretty-printed.</summary>
    Private Function Ticker(id As Integer, convert As String, ByRef status As Integer) As String
        Dim coin = data("coins").Children().First(Function(c) c.Value(Of Integer)("id") = id)
        Dim rates = CType(data("ratesPerUsd"), JObject)
        Dim quotes As New JObject
        For Each code In {"USD", convert.Trim().ToUpperInvariant()}.Distinct()
            If rates(code) Is Nothing Then
                status = 400
                Return New JObject(New JProperty("data", Nothing), New JProperty("metadata",
                    New JObject(New JProperty("error", "invalid value for convert: " & code)))).ToString(Formatting.Indented)
            End If
            Dim price = coin.Value(Of Decimal)("usd") * rates.Value(Of Decimal)(code)
            quotes.Add(code, New JObject(New JProperty("price", price),
                                         New JProperty("market_cap", Math.Round(price * data.Value(Of Decimal)("supply"), 2))))
        Next
        Return New JObject(New JProperty("data", New JObject(New JProperty("id", id), New JProperty("quotes", quotes))),
                           New JProperty("metadata", New JObject(New JProperty("error", Nothing)))).ToString(Formatting.Indented)
    End Function

    ''' <summary>Checks the body's HMAC-SHA256 signature, then answers the payment's status.</summary>
    Private Function PaymentCheck(request As HttpListenerRequest, ByRef status As Integer) As String
        Dim body = New IO.StreamReader(request.InputStream).ReadToEnd()
        Dim hash = New HMACSHA256(Text.Encoding.ASCII.GetBytes(VendorSecret)).ComputeHash(Text.Encoding.ASCII.GetBytes(body))
        Dim signature = BitConverter.ToString(hash).Replace("-", "")
        If Not String.Equals(signature, request.Headers("ETN-SIGNATURE"), StringComparison.OrdinalIgnoreCase) Then
            status = 401
            Return "{""status"": 0, ""message"": ""invalid signature""}"
        End If
        Dim paymentId = JObject.Parse(body).Value(Of String)("payment_id")
        Dim isPaid As Boolean
        SyncLock paid
            isPaid = paid.Contains(paymentId)
        End SyncLock
        Return "{""status"": " & If(isPaid, 1, 0) & ", ""payment_id"": " & JsonConvert.ToString(paymentId) & "}"
    End Function
End Class
