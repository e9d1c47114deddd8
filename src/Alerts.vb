' Keeps a list of price alerts in a local SQLite table, shows them as rows in a TableLayoutPanel,
' and on each timer tick compares live ticker prices with every row. Generatetable builds the grid
' from the table. Adding an alert, deleting one, or firing a one-time alert each change the
' database, clear the grid and call Generatetable again. Checkalerts reads the alerts from the
' grid cells, not from the database, so it depends on the column layout that Generatetable
' creates. The enabled and sound switches live in the current user's registry; they are read at
' load and written whenever a checkbox changes. Option Compare Text makes = and <> string tests
' case-insensitive, so "btc" and "BTC" compare equal.
Option Compare Text
Imports System.Net
Imports System.IO
Imports System.Data.SQLite

Public Class Alerts
    ''' <summary>
    ''' Scratch fields shared by Generatetable and Addalertbox_Click; each holds only the last row
    ''' read or the last form values.
    ''' </summary>
    Dim base, value, exchange, mode, thetype As String
    Dim soundenabled, alertsenabled As Boolean
    Dim id As String
    ''' <summary>
    ''' Working state for Checkalerts: the current row's settings and the prices worked out for it.
    ''' The prices are stored as strings and converted back to Decimal for comparison.
    ''' </summary>
    Dim scanbtc, scaneth, scanusd, scanvol, scanmode, scanbase, scanvalue, scanexchange As String
    Dim alertmatched As Boolean
    Private Sub Alerts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DoubleBuffered = True
        basebox.SelectedIndex = 0
        modebox.SelectedIndex = 0
        exchangebox.SelectedIndex = 0
        alerttypebox.SelectedIndex = 0
        ' A missing key or value converts to False, so alerts and sound start switched off on a
        ' first run.
        alertsenabled = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsEnabled", False)
        soundenabled = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsSound", False)

        ' The relative path opens database.alerts in the current working directory. The table is
        ' created first so that the SELECT in Generatetable also works on a first run.
        Dim dbPath As String = "Data Source=database.alerts;Version=3;"
        Dim sqliteconn As New SQLiteConnection(dbPath)
        sqliteconn.Open()
        Dim Sqlitecomm As SQLiteCommand = sqliteconn.CreateCommand
        ' Every column except Id is text, so the alert value is stored as its string form and
        ' parsed back when checked.
        Sqlitecomm.CommandText = "CREATE TABLE IF NOT EXISTS [ALERTS] ([Id]     INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,[EXCHANGE]   NVARCHAR(2048) NULL,[BASE]   NVARCHAR(2048) NULL,[MODE]   NVARCHAR(2048) NULL, [VALUE]   NVARCHAR(2048) NULL,[TYPE]   NVARCHAR(2048) NULL)"
        Sqlitecomm.ExecuteNonQuery()
        sqliteconn.Close()

        ' Setting Checked below can raise the CheckedChanged handlers, which write the same value
        ' back to the registry. The enabled state also decides whether Timer1 runs.
        Generatetable()
        If soundenabled Then
            soundbox.Checked = True
        Else
            soundbox.Checked = False
        End If
        If alertsenabled Then
            enabledbox.Checked = True
            Timer1.Start()
        Else
            enabledbox.Checked = False
            Timer1.Stop()
        End If
    End Sub

    Private Sub Enabledbox_CheckedChanged(sender As Object, e As EventArgs) Handles enabledbox.CheckedChanged
        If enabledbox.Checked Then
            ' Makes sure the subkey exists before the value is written. Starting or stopping
            ' Timer1 turns the periodic check on or off immediately.
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsEnabled", True)
            Timer1.Start()
        Else
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsEnabled", False)
            Timer1.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Adds one grid row per alert, ordered by Id. It does not remove existing controls, so callers
    ''' clear the panel first. The shared fields end up holding the last row read.
    ''' </summary>
    Sub Generatetable()
        TableLayoutPanel1.SuspendLayout()
        Dim dbPath As String = "Data Source=database.alerts;Version=3;"
        Dim sqliteconn As New SQLiteConnection(dbPath)
        sqliteconn.Open()
        Dim Sqlitecomm As SQLiteCommand = sqliteconn.CreateCommand
        Sqlitecomm.CommandText = "SELECT * FROM ALERTS ORDER BY ID ASC"
        Dim retval = Sqlitecomm.ExecuteReader()
        ' RowCount serves as the index of the next row to fill. For example, three alerts are
        ' placed in rows 0, 1 and 2, leaving RowCount at 3, which Checkalerts uses as its loop
        ' bound.
        TableLayoutPanel1.RowCount = 0
        While retval.Read
            Dim exchangetxt As New Label
            Dim basetxt As New Label
            Dim valuetxt As New Label
            Dim modetxt As New Label
            Dim typetxt As New Label
            Dim delbox As New Button
            Dim fnt As New Font("Times New Roman", 16, FontStyle.Regular)
            exchange = retval("EXCHANGE")
            base = retval("BASE")
            value = retval("VALUE")
            mode = retval("MODE")
            id = retval("ID")
            thetype = retval("TYPE")
            exchangetxt.Text = exchange
            basetxt.Text = base
            valuetxt.Text = value
            modetxt.Text = mode
            typetxt.Text = thetype
            delbox.Height = 40
            delbox.Width = 40
            exchangetxt.Font = fnt
            basetxt.Font = fnt
            valuetxt.Font = fnt
            modetxt.Font = fnt
            typetxt.Font = fnt
            exchangetxt.Dock = DockStyle.Top
            exchangetxt.Margin = New Padding(10, 15, 0, 10)
            modetxt.Dock = DockStyle.Top
            modetxt.Margin = New Padding(10, 15, 0, 10)
            valuetxt.Dock = DockStyle.Top
            valuetxt.Margin = New Padding(10, 15, 0, 10)
            basetxt.Dock = DockStyle.Top
            basetxt.Margin = New Padding(10, 15, 0, 10)
            typetxt.Dock = DockStyle.Top
            typetxt.Margin = New Padding(10, 15, 0, 10)

            delbox.BackColor = Color.OrangeRed
            delbox.Text = "X"
            delbox.TextAlign = ContentAlignment.MiddleCenter
            delbox.Margin = New Padding(0, 10, 0, 10)
            ' Deletealert and Checkalerts parse this Name back to the row Id.
            delbox.Name = id.ToString
            ' Every delete button shares one handler, which tells rows apart by the button's Name.
            AddHandler delbox.Click, AddressOf Deletealert
            ' Columns: 0 delete, 1 exchange, 2 mode, 3 base, 4 value, 5 type. Checkalerts reads the
            ' cells by these positions.
            Me.TableLayoutPanel1.Controls.Add(delbox, 0, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.Controls.Add(exchangetxt, 1, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.Controls.Add(modetxt, 2, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.Controls.Add(basetxt, 3, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.Controls.Add(valuetxt, 4, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.Controls.Add(typetxt, 5, TableLayoutPanel1.RowCount)
            Me.TableLayoutPanel1.RowCount += 1
        End While
        retval.Close()
        sqliteconn.Close()
        TableLayoutPanel1.ResumeLayout()
    End Sub

    Private Sub Soundbox_CheckedChanged(sender As Object, e As EventArgs) Handles soundbox.CheckedChanged
        If soundbox.Checked Then
            soundenabled = True
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsSound", True)
        Else
            soundenabled = False
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "AlertsSound", False)
        End If
    End Sub


    ''' <summary>
    ''' Each tick runs one full pass over the grid, which makes one web request per alert row.
    ''' </summary>
    Sub Timertick() Handles Timer1.Tick
        Checkalerts()
    End Sub

    Sub Deletealert(sender As Object, e As EventArgs)
        Dim dbPath As String = "Data Source=database.alerts;Version=3;"
        Dim sqliteconn As New SQLiteConnection(dbPath)
        sqliteconn.Open()
        Dim sqlitecomm As SQLiteCommand = sqliteconn.CreateCommand
        ' sender is the row's delete button, and its Name holds the row Id. Int32.Parse makes sure
        ' only a number is joined into the SQL text.
        sqlitecomm.CommandText = "DELETE FROM ALERTS WHERE ID = " & Int32.Parse(sender.name)
        sqlitecomm.ExecuteNonQuery()
        sqliteconn.Close()
        TableLayoutPanel1.SuspendLayout()
        ' The old rows must be removed because Generatetable restarts at row 0 and adds new
        ' controls in the same cells.
        TableLayoutPanel1.Controls.Clear()
        TableLayoutPanel1.ResumeLayout()
        Generatetable()
    End Sub

    ''' <summary>
    ''' Each failed check shows a message and exits at once, so the got* flags are all True by the
    ''' time the insert runs.
    ''' </summary>
    Private Sub Addalertbox_Click(sender As Object, e As EventArgs) Handles addalertbox.Click
        Dim gotexchange, gotbase, gotvalue, gotmode As Boolean

        If exchangebox.SelectedItem.ToString <> Nothing And exchangebox.SelectedItem.ToString <> "" Then
            exchange = exchangebox.SelectedItem.ToString
            gotexchange = True
        Else
            MsgBox("Error: No Exchange Selected.")
            gotexchange = False
            Exit Sub
        End If
        If basebox.SelectedItem.ToString <> Nothing And basebox.SelectedItem.ToString <> "" Then
            base = basebox.SelectedItem.ToString
            gotbase = True
        Else
            MsgBox("Error: No Base Selected.")
            gotbase = False
            Exit Sub
        End If
        If modebox.SelectedItem.ToString <> Nothing And modebox.SelectedItem.ToString <> "" Then
            mode = modebox.SelectedItem.ToString
            gotmode = True
        Else
            MsgBox("Error: No Mode Selected.")
            gotmode = False
            Exit Sub
        End If
        ' A zero value is rejected. The Decimal is turned into a string using the current culture,
        ' and Checkalerts parses it back with that same culture.
        If valuebox.Value <> 0 Then
            value = valuebox.Value
            gotvalue = True
        Else
            MsgBox("Error: Value cannot be zero.")
            gotvalue = False
            Exit Sub
        End If
        ' The type is not validated here; Alerts_Load selects its first entry.
        thetype = alerttypebox.SelectedItem.ToString
        If gotexchange And gotbase And gotmode And gotvalue Then
            Dim dbPath As String = "Data Source=database.alerts;Version=3;"
            Dim sqliteconn As New SQLiteConnection(dbPath)
            sqliteconn.Open()
            Dim sqlitecomm As SQLiteCommand = sqliteconn.CreateCommand
            ' The parameters keep the user's text out of the SQL string.
            sqlitecomm.CommandText = "INSERT INTO ALERTS (EXCHANGE, MODE, BASE, VALUE,TYPE) VALUES (@exchange, @mode, @base, @value, @type)"
            sqlitecomm.Parameters.AddWithValue("@exchange", exchange)
            sqlitecomm.Parameters.AddWithValue("@mode", mode)
            sqlitecomm.Parameters.AddWithValue("@base", base)
            sqlitecomm.Parameters.AddWithValue("@value", value)
            sqlitecomm.Parameters.AddWithValue("@type", thetype)
            sqlitecomm.ExecuteNonQuery()
            sqliteconn.Close()
            TableLayoutPanel1.SuspendLayout()
            TableLayoutPanel1.Controls.Clear()
            TableLayoutPanel1.ResumeLayout()
            Generatetable()
        End If
    End Sub

    ''' <summary>
    ''' USD prices are compared with 4 decimals. BTC and ETH are compared as the digit counts built
    ''' in Checkalerts, so only whole numbers are allowed.
    ''' </summary>
    Private Sub Basebox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles basebox.SelectedIndexChanged
        Dim selbase = basebox.SelectedItem.ToString
        ' Setting SelectedIndex in Alerts_Load also runs this handler, so valuebox starts out
        ' matched to the first base.
        If selbase.ToLower.Contains("usd") Then
            valuebox.DecimalPlaces = 4
            valuebox.Increment = 0.0001D
        Else
            valuebox.Increment = 1
            valuebox.DecimalPlaces = 0
        End If
    End Sub

    ''' <summary>
    ''' Raises the notification for one matched alert and, for a one-time alert, removes it from the
    ''' table and the grid.
    ''' </summary>
    Sub Alertfound(exchange As String, base As String, mode As String, value As String, alerttype As String, id As Integer)
        Dim fullpath As String = AppDomain.CurrentDomain.BaseDirectory
        If soundenabled Then
            ' WaitToComplete blocks this call until the sound finishes, so the balloon appears
            ' after the sound. The file is found relative to the application's base directory.
            My.Computer.Audio.Play(fullpath & "/Resources/magic.wav", AudioPlayMode.WaitToComplete)
        End If
        Dim thebase As String
        ' The unit label matches the scaling in Checkalerts: a BTC value is a count of sats and an
        ' ETH value a count of eths.
        Select Case base.ToUpper
            Case "BTC"
                thebase = "Sats"
            Case "ETH"
                thebase = "Eths"
            Case Else
                thebase = "USD"
        End Select
        NotifyIcon1.Visible = True
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        ' This icon path is relative to the current working directory, not to BaseDirectory.
        NotifyIcon1.Icon = New Drawing.Icon("Resources/sparks.ico")
        NotifyIcon1.BalloonTipTitle = "Sparks"
        NotifyIcon1.BalloonTipText = "Price Alert Found." + vbNewLine + "On: " & exchange & "  " & mode & " " & value & " " & thebase
        NotifyIcon1.ShowBalloonTip(2000)
        ' A type containing "one" in any case is deleted once it fires. Other types stay and fire
        ' again on each tick while their condition holds.
        If alerttype.ToLower.Contains("one") Then
            Dim dbPath As String = "Data Source=database.alerts;Version=3;"
            Dim sqliteconn As New SQLiteConnection(dbPath)
            sqliteconn.Open()
            Dim sqlitecomm As SQLiteCommand = sqliteconn.CreateCommand
            sqlitecomm.CommandText = "DELETE FROM ALERTS WHERE ID = " & id
            sqlitecomm.ExecuteNonQuery()
            sqliteconn.Close()
            TableLayoutPanel1.SuspendLayout()
            TableLayoutPanel1.Controls.Clear()
            TableLayoutPanel1.RowCount = 0
            TableLayoutPanel1.ResumeLayout()
            Generatetable()
        End If

    End Sub
    ''' <summary>
    ''' For each grid row, fetches the ticker list and scans it by splitting the raw text, not by
    ''' parsing JSON. The field positions used below rely on the exact order of keys in each ticker.
    ''' </summary>
    Sub Checkalerts()
        alertmatched = False
        ' With no rows the loop does not run. It stops at the first row whose column 0 holds no
        ' button.
        For i = 0 To TableLayoutPanel1.RowCount - 1
            Dim btn As Button = TableLayoutPanel1.GetControlFromPosition(0, i)
            If btn Is Nothing Then Exit For
            Dim id As Integer = Int32.Parse(btn.Name)
            Dim exchangelbl As Label = TableLayoutPanel1.GetControlFromPosition(1, i)
            Dim modelbl As Label = TableLayoutPanel1.GetControlFromPosition(2, i)
            Dim baselbl As Label = TableLayoutPanel1.GetControlFromPosition(3, i)
            Dim valuelbl As Label = TableLayoutPanel1.GetControlFromPosition(4, i)
            Dim typelbl As Label = TableLayoutPanel1.GetControlFromPosition(5, i)
            Dim thetype As String = typelbl.Text
            scanexchange = exchangelbl.Text
            scanmode = modelbl.Text
            ' Only the first word of the base label is used to choose which price to compare.
            Dim arr = baselbl.Text.Split(" ")
            scanbase = arr(0)
            scanvalue = valuelbl.Text
            Dim request As HttpWebRequest
            Dim response As HttpWebResponse = Nothing
            ' The request sits inside the row loop, so N alerts make N requests per tick.
            request = WebRequest.Create(My.Settings.CoinPriceApi & "/coins/electroneum/tickers")
            ' Offline, or on an HTTP error, this tick checks nothing; the next tick tries again.
            Try
                response = request.GetResponse()
            Catch ex As WebException
                ex.Response?.Close()
                Exit Sub
            End Try
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream())
            Dim responsetext As String = sr.ReadToEnd()
            response.Close()
            ' Piece xi-1 holds the text before the xi-th "identifier", which contains that
            ' ticker's target. Piece xi holds the text after it, whose comma-separated fields give
            ' the exchange and prices. The loop starts at 1 so every piece xi has a piece before
            ' it.
            Dim cgtickersplit() = Split(responsetext, "identifier")
            Dim xi = 1
            While xi < cgtickersplit.Length
                Dim target = Split(cgtickersplit(xi - 1), "target")
                Dim targetsplit = Split(target(1), ",")
                ' Removing quotes, colons, braces and spaces leaves the bare value. For example,
                ' the text ": "BTC"" becomes BTC.
                Dim targetbase = targetsplit(0).Replace(":", "").Replace(" ", "").Replace("""", "").Replace("}", "").Replace("{", "")
                ' Only tickers quoted against BTC are compared. Option Compare Text lets a
                ' lowercase target match too.
                If targetbase = "BTC" Then
                    Dim btcx = Split(cgtickersplit(xi), ",")
                    Dim bookexchange = btcx(0).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                    ' Fields 3 to 5 hold the btc, eth and usd prices, and field 7 holds the
                    ' volume. The text after each key name is cleaned the same way as the target.
                    Dim btcvalue = Split(btcx(3), "btc")
                    Dim btcval = btcvalue(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                    Dim ethvalue = Split(btcx(4), "eth")
                    Dim ethval = ethvalue(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                    Dim usdvalue = Split(btcx(5), "usd")
                    Dim usdval = usdvalue(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                    Dim volume = Split(btcx(7), "volume")
                    Dim btcvol = Split(volume(1), "btc")
                    Dim thevol = btcvol(1).Replace(" ", "").Replace(":", "").Replace("""", "").Replace("}", "").Replace("{", "")
                    ' Two identifiers are renamed to the names the exchange box uses so that they
                    ' can match. Every other identifier is compared unchanged.
                    Select Case bookexchange.ToLower
                        Case "kucoin"
                            'nada
                        Case "cryptopia", "coinbene", "hitbtc", "huobi", "sistemkoin"

                        Case "trade_ogre"
                            bookexchange = "TradeOgre"
                        Case "quoine"
                            bookexchange = "Liquid"

                        Case Else

                    End Select
                    ' The Split and Replace steps above run for every BTC ticker, but prices are
                    ' only computed for the exchange this row names.
                    If bookexchange.ToLower = scanexchange.ToLower Then
                        ' The ticker writes its prices with a point. A BTC price is counted in
                        ' whole sats (1e-8 BTC) and an ETH price in eths (1e-7 ETH). For example
                        ' 0.00000123 BTC is 123 sats.
                        scaneth = Math.Round(Decimal.Parse(ethval, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture) * 10000000)
                        scanbtc = Math.Round(Decimal.Parse(btcval, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture) * 100000000)
                        ' FormatNumber rounds to 4 places using the current culture, so "0.00512"
                        ' becomes "0.0051".
                        scanusd = FormatNumber(Double.Parse(usdval, Globalization.CultureInfo.InvariantCulture), 4)
                        scanvol = FormatNumber(thevol, 4)
                        ' If the base is none of btc, eth or usd, thebase stays 0.
                        Dim thebase As Decimal
                        Select Case scanbase.ToLower
                            Case "btc"
                                thebase = scanbtc
                            Case "eth"
                                thebase = scaneth
                            Case "usd"
                                thebase = scanusd
                        End Select
                        alertmatched = False
                        ' For example, a row "BTC above 120" with a price of 0.00000123 BTC gives
                        ' 123 sats, and 123 > 120 matches. A USD "equals" alert needs exact
                        ' equality at 4 decimals.
                        Select Case scanmode.ToLower
                            Case "equals"
                                ' scanvalue is parsed with the current culture, the same culture
                                ' Addalertbox_Click used when it turned the value into text.
                                If thebase = Decimal.Parse(scanvalue) Then
                                    alertmatched = True
                                End If
                            Case "above"
                                If thebase > Decimal.Parse(scanvalue) Then
                                    alertmatched = True
                                End If
                            Case "below"
                                If thebase < Decimal.Parse(scanvalue) Then
                                    alertmatched = True
                                End If
                        End Select
                        If alertmatched = True Then
                            alertmatched = False
                            ' The row's Id is passed along so that a one-time alert can be
                            ' deleted.
                            Alertfound(scanexchange, scanbase, scanmode, scanvalue, thetype, id)
                        End If
                    End If
                End If
                ' Every matching BTC ticker is checked, so if the response lists the same exchange
                ' more than once, a row can fire more than once in one tick.
                xi += 1
            End While
        Next

    End Sub

    ''' <summary>
    ''' Clicking the tray icon brings the form back, maximized and shown in the taskbar. Alertfound
    ''' makes the icon visible again the next time an alert fires.
    ''' </summary>
    Private Sub NotifyIcon1_Click(sender As Object, e As EventArgs) Handles NotifyIcon1.Click
        Me.WindowState = FormWindowState.Maximized
        Me.ShowInTaskbar = True
        NotifyIcon1.Visible = False
    End Sub
End Class
