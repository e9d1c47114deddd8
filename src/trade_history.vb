' Keeps a ledger of ETN transactions in a local SQLite file, shows each stored row as a line of
' labels with its own delete button, and prints totals and profit figures beneath. Load creates
' the HISTORY table if needed; the deposit and withdraw buttons open a trade_transaction dialog
' and the delete buttons remove a row, and each of these ends by calling updatetable. The two
' combo boxes set orderby and mode, which updatetable splices into its query. updatetable zeroes
' the shared totals, rebuilds the grid while summing, then calls getetnusdtrate to fill the rate
' fields before multiplying by them. Each database step opens and closes its own connection.
Option Compare Text
Imports System.Data.SQLite
Public Class trade_history
    Dim formloaded As Boolean
    ''' <summary>
    ''' Running totals shared by updatetable and its helper; updatetable zeroes them (except
    ''' totaletncurrentvalue fields) before each rebuild, so they always reflect only the latest
    ''' read.
    ''' </summary>
    Dim totaletninbank As Decimal = 0
    Dim totalpurchasecost As Decimal = 0
    Dim totalsalecost As Decimal = 0

    Dim totalpurchasecostL As Decimal = 0
    Dim totalsalecostL As Decimal = 0

    Dim totaletndeposited As Decimal = 0
    Dim totaletnwithdrawn As Decimal = 0

    Dim totaletncurrentvalueUSD As Decimal = 0
    Dim totaletncurrentvalueLOCAL As Decimal = 0
    ''' <summary>
    ''' Filled by getetnusdtrate; they stay 0 when a request fails, which makes the wallet values 0.
    ''' </summary>
    Dim ETNtoUSDexchangerate As Decimal = 0
    Dim ETNtoLocalexchangerate As Decimal = 0

    ''' <summary>
    ''' Both are concatenated straight into the ORDER BY clause of updatetable, so orderby must be a
    ''' HISTORY column name and mode either ASC or DESC.
    ''' </summary>
    Public orderby As String
    Public mode As String
    Private Sub trade_history_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This buffers painting of the form only; the grid gets its own buffering from
        ' TableLayoutPanelPlus.
        Me.DoubleBuffered = True
        ' Set before the combo boxes are touched, because selecting their first items below
        ' already triggers updatetable.
        orderby = "DATE"
        mode = "ASC"
        totaletninbank = 0
        Dim connection As SQLiteConnection
        connection = New SQLiteConnection("Data Source=database.tradehistory;Version=3;")
        connection.Open()
        Dim command2 As SQLiteCommand
        command2 = connection.CreateCommand()
        ' Every data column is NVARCHAR, which gives SQLite text affinity, so sorting by an amount
        ' compares text: "10" sorts before "9".
        command2.CommandText = "CREATE TABLE IF NOT EXISTS [HISTORY] ([Id]     INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT,[DATE]   NVARCHAR(2048) NULL,[TYPE]   NVARCHAR(2048) NULL,[ETNAMOUNT]   NVARCHAR(2048) NULL, [EXCHANGERATE]   NVARCHAR(2048) NULL,[USDTVALUE]   NVARCHAR(2048) NULL, [LOCALVALUE]   NVARCHAR(2048) NULL, [FROMX]   NVARCHAR(2048) NULL, [TOX]   NVARCHAR(2048) NULL, [PURCHASEWITH]   NVARCHAR(2048) NULL )"
        command2.ExecuteNonQuery()
        connection.Close()
        ' Changing SelectedIndex from -1 raises the SelectedIndexChanged handlers, each of which
        ' rebuilds the table, so the table must exist before these lines and updatetable runs
        ' three times on load.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        updatetable()
        formloaded = True
    End Sub

    Private Sub Deposit_Click(sender As Object, e As EventArgs) Handles depositbutton.Click
        ' ShowDialog blocks until the dialog closes, and only then is the grid rebuilt from the
        ' database.
        Dim x = New trade_transaction
        x.txtype = "Deposit"
        x.ShowDialog()
        updatetable()
    End Sub

    Private Sub Withdraw_Click(sender As Object, e As EventArgs) Handles withdrawbutton.Click
        Dim x = New trade_transaction
        x.txtype = "Withdraw"
        x.ShowDialog()
        updatetable()
    End Sub

    Private Sub Deleterow(sender As Object, e As System.EventArgs)
        Dim connection As SQLiteConnection
        connection = New SQLiteConnection("Data Source=database.tradehistory;Version=3;")
        connection.Open()
        Dim command As SQLiteCommand
        command = connection.CreateCommand()
        ' sender is the clicked "X" button; Name is read late-bound, and Integer.Parse means only
        ' a numeric Id ever reaches the SQL text.
        command.CommandText = "DELETE FROM HISTORY WHERE ID = " & Integer.Parse(sender.name)
        Dim reader As SQLiteDataReader = command.ExecuteReader()
        reader.Close()
        connection.Close()
        updatetable()
    End Sub

    Sub updatetable()
        ETNtoLocalexchangerate = 0
        ETNtoUSDexchangerate = 0
        totalsalecost = 0
        totalsalecostL = 0
        totalpurchasecost = 0
        totalpurchasecostL = 0
        totaletninbank = 0
        totaletnwithdrawn = 0
        totaletndeposited = 0
        historytable.SuspendLayout()
        ' Each old label and button is disposed before Clear, since Clear alone detaches controls
        ' without releasing them; the list copy avoids changing the collection while looping.
        For Each cell In historytable.Controls.Cast(Of Control)().ToList()
            cell.Dispose()
        Next
        historytable.Controls.Clear()
        historytable.ResumeLayout()
        Dim connection As SQLiteConnection
        connection = New SQLiteConnection("Data Source=database.tradehistory;Version=3;")
        connection.Open()
        Dim command As SQLiteCommand
        command = connection.CreateCommand()
        command.CommandText = "SELECT * FROM HISTORY ORDER BY " + orderby + " " + mode
        Dim reader As SQLiteDataReader = command.ExecuteReader()
        ' Rows are added one per record read, so the count starts from zero and grows at the end
        ' of each loop pass.
        historytable.RowCount = 0
        Dim i = 0
        historytable.SuspendLayout()
        While reader.Read()
            Dim id = reader.GetValue(0)
            Dim date1 As String = reader.GetValue(1)
            Dim type As String = reader.GetString(2)
            Dim etnamount As String = reader.GetString(3)
            Dim exchangerate As String = reader.GetString(4)
            Dim usdvalue As String = reader.GetString(5)
            Dim localvalue As String = reader.GetString(6)
            Dim fromx As String = reader.GetString(7)
            Dim tox As String = reader.GetString(8)
            Dim purchasewith As String = reader.GetString(9)
            Dim delete = New Button()
            ' The button's Name carries the row Id that Deleterow parses to choose the row to
            ' delete.
            delete.Name = id
            AddHandler delete.Click, AddressOf Me.Deleterow

            delete.Text = "X"
            delete.BackColor = Color.Red
            delete.Padding = New Padding(1, 1, 1, 1)
            delete.Margin = New Padding(1, 1, 1, 1)
            delete.Height = 18

            Dim col1 = New Label()
            col1.Text = date1

            Dim col2 = New Label()
            col2.Text = type
            Dim col3 = New Label()
            col3.Text = etnamount
            Dim col4 = New Label()
            col4.Text = exchangerate
            Dim col5 = New Label()
            ' Decimal.Parse uses the current culture, so the stored text must match its number
            ' format; a non-numeric value throws and stops the rebuild.
            col5.Text = "$" & Math.Round(Decimal.Parse(usdvalue), 4)
            Dim col6 = New Label()
            ' The local value is shown with a "$" prefix as well, whatever the local currency is.
            col6.Text = "$" & Math.Round(Decimal.Parse(localvalue), 4)
            Dim col7 = New Label()
            col7.Text = fromx
            Dim col8 = New Label()
            col8.Text = tox
            Dim col9 = New Label()
            col9.Text = purchasewith


            ' Grid columns do not follow the database order: X, date, type, amount, rate, purchase
            ' base, from, to, USD value, local value.
            historytable.Controls.Add(delete, 0, i)
            historytable.Controls.Add(col1, 1, i)
            historytable.Controls.Add(col2, 2, i)
            historytable.Controls.Add(col3, 3, i)
            historytable.Controls.Add(col4, 4, i)
            historytable.Controls.Add(col9, 5, i)
            historytable.Controls.Add(col5, 8, i)
            historytable.Controls.Add(col6, 9, i)
            historytable.Controls.Add(col7, 6, i)
            historytable.Controls.Add(col8, 7, i)
            i = i + 1

            ' A row counts as a deposit when its stored USD value is positive, unless it is a sale, or
            ' its type contains "buy". Every other row, including a zero value, counts as a withdrawal.
            If (Decimal.Parse(usdvalue) > 0.0 And Not type.ToLower.Contains("sell")) Or type.ToLower.Contains("buy") Then
                totaletndeposited = totaletndeposited + Decimal.Parse(etnamount)
                totaletninbank = totaletninbank + Decimal.Parse(etnamount)
            Else
                totaletnwithdrawn = totaletnwithdrawn + Decimal.Parse(etnamount)
                totaletninbank = totaletninbank - Decimal.Parse(etnamount)
            End If

            ' Only buy and sell rows feed the cost totals; a row whose type contains neither
            ' affects only the ETN counts above.
            If type.ToLower.Contains("buy") Then
                totalpurchasecost = totalpurchasecost + Decimal.Parse(usdvalue)
                totalpurchasecostL = totalpurchasecostL + Decimal.Parse(localvalue)
            ElseIf type.ToLower.Contains("sell") Then
                totalsalecost = totalsalecost + Decimal.Parse(usdvalue)
                totalsalecostL = totalsalecostL + Decimal.Parse(localvalue)
            End If


            historytable.RowCount = historytable.RowCount + 1
        End While
        reader.Close()
        connection.Close()
        historytable.ResumeLayout()
        ' Rates are fetched after the loop because only the final ETN balance is multiplied by
        ' them below.
        getetnusdtrate()

        total_etnadded.Text = Math.Round(totaletndeposited, 2)
        total_etnwithdrawn.Text = Math.Round(totaletnwithdrawn, 2)
        ' The running balance is replaced by deposits minus withdrawals and floored at zero: 5
        ' deposited and 8 withdrawn gives -3, shown as 0.
        totaletninbank = totaletndeposited - totaletnwithdrawn
        If totaletninbank < 0 Then
            totaletninbank = 0
        End If
        total_etninwallet.Text = Math.Round(totaletninbank, 2)
        total_buyingetnusd.Text = "$" & Math.Round(totalpurchasecost, 2)
        total_sellingetnusd.Text = "$" & Math.Round(totalsalecost, 2)
        total_buyingetnlocal.Text = "$" & Math.Round(totalpurchasecostL, 2)
        total_sellingetnlocal.Text = "$" & Math.Round(totalsalecostL, 2)
        ' Declared as Object, so the arithmetic and comparisons that follow are late-bound.
        Dim gainspentUSD As Object = totalsalecost + totalpurchasecost
        Dim gainspentlocal As Object = totalsalecostL + totalpurchasecostL
        total_gainspentusd.Text = "$" & Math.Round(gainspentUSD, 2)
        total_gainspentlocal.Text = "$" & Math.Round(gainspentlocal, 2)
        Dim totaletnvalUSD As Decimal = (totaletninbank * ETNtoUSDexchangerate)
        Dim totaletnvalLocal As Decimal = (totaletninbank * ETNtoLocalexchangerate)
        total_etnvalueusd.Text = "$" & Math.Round(totaletnvalUSD, 2)
        total_etnvaluelocal.Text = "$" & Math.Round(totaletnvalLocal, 2)
        Dim grossprofitUSD As Object = totaletnvalUSD + gainspentUSD
        total_profitusd.Text = "$" & Math.Round(grossprofitUSD, 2)
        Dim grossprofitpercent As Object
        ' Traced: with gainspentUSD 0 the result is 0; with gainspentUSD 50 and grossprofitUSD 75
        ' the first step gives 150 and the second (100 - 150) - 100 gives -150; with gainspentUSD
        ' -50 and grossprofitUSD -25 the result is 50.
        If gainspentUSD = 0.0 Then
            grossprofitpercent = (0.0)
        ElseIf grossprofitUSD > 0.0 Then
            grossprofitpercent = (100 / gainspentUSD) * grossprofitUSD
            grossprofitpercent = (100 - grossprofitpercent) - 100
        Else
            grossprofitpercent = (100 / gainspentUSD) * grossprofitUSD
        End If
        total_profitpercent.Text = Math.Round(grossprofitpercent, 2) & "%"

        ' Exactly 0% falls to the red branch.
        If grossprofitpercent > 0.0 Then
            total_profitpercent.ForeColor = Color.DarkGreen
            total_profitusd.ForeColor = Color.DarkGreen
        Else
            total_profitpercent.ForeColor = Color.DarkRed
            total_profitusd.ForeColor = Color.DarkRed
        End If
    End Sub

    Sub getetnusdtrate()
        Dim request As Net.HttpWebRequest
        Dim response As Net.HttpWebResponse = Nothing
        Dim reader As IO.StreamReader
        ' Registry.GetValue returns the "USD" default only when the key exists but lacks the
        ' value; a missing key yields Nothing, leaving an empty code in the URL.
        Dim LocalCurrency = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "LocalCurrency", "USD")

        ' The base address comes from application settings; the same ticker path is requested
        ' twice, once for the local code and once for USD.
        request = Net.WebRequest.Create(My.Settings.PriceTickerApi & "/ticker/2137/?convert=" & LocalCurrency)
        ' Offline, the rates stay 0 and the table and totals are still shown.
        Try
            response = request.GetResponse()
        Catch ex As Net.WebException
            ex.Response?.Close()
            Exit Sub
        End Try
        reader = New IO.StreamReader(response.GetResponseStream)
        Dim responsetext = reader.ReadToEnd
        response.Close()
        ' The rate is cut out of the raw text: take what follows the first occurrence of the
        ' currency code, keep it up to the next comma, split that on ": " and parse the third
        ' piece. A tail such as ": {x: 0.5, y" gives pieces "", "{x" and "0.5", so the rate is
        ' 0.5; fewer than three pieces throws.
        Dim item1 As Object = Split(responsetext, LocalCurrency)
        Dim item2 As Object = Split(item1(1), ",")
        Dim item3 As Object = Split(item2(0), ": ")
        ' Invariant culture so a "." decimal separator parses the same on every machine.
        Dim rate As Decimal = Decimal.Parse(item3(2), Globalization.CultureInfo.InvariantCulture)
        ' Local rate keeps 2 places, USD rate 4; AwayFromZero turns 0.125 into 0.13 rather than
        ' 0.12.
        ETNtoLocalexchangerate = Math.Round(rate, 2, MidpointRounding.AwayFromZero)

        ' If only this second request fails, the local rate is already set while the USD rate
        ' stays 0.
        request = Net.WebRequest.Create(My.Settings.PriceTickerApi & "/ticker/2137/?convert=USD")
        Try
            response = request.GetResponse()
        Catch ex As Net.WebException
            ex.Response?.Close()
            Exit Sub
        End Try
        reader = New IO.StreamReader(response.GetResponseStream)
        responsetext = reader.ReadToEnd
        response.Close()
        item1 = Split(responsetext, "USD")
        item2 = Split(item1(1), ",")
        item3 = Split(item2(0), ": ")
        rate = Decimal.Parse(item3(2), Globalization.CultureInfo.InvariantCulture)
        ETNtoUSDexchangerate = Math.Round(rate, 4, MidpointRounding.AwayFromZero)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Option Compare Text makes these Case matches ignore letter case; an unmatched item
        ' leaves orderby as it was, yet the table is still rebuilt.
        Select Case ComboBox1.SelectedItem.ToString
            Case "DATE"
                orderby = "DATE"
            Case "TX TYPE"
                orderby = "TYPE"
            Case "AMOUNT (ETN)"
                orderby = "ETNAMOUNT"
            Case "EXCHANGE RATE"
                orderby = "EXCHANGERATE"
            Case "PURCHASE BASE"
                orderby = "PURCHASEWITH"
            Case "FROM"
                orderby = "FROMX"
            Case "TO"
                orderby = "TOX"
            Case "USD VALUE"
                orderby = "USDTVALUE"
            Case "LOCAL VALUE"
                orderby = "LOCALVALUE"
        End Select
        updatetable()
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.SelectedItem.ToString
            Case "Ascending"
                mode = "ASC"
            Case "Descending"
                mode = "DESC"
        End Select
        updatetable()
    End Sub
    ''' <summary>
    ''' Turns on user-painted, double-buffered drawing so the panel repaints in one pass while its
    ''' many child controls are rebuilt.
    ''' </summary>
    Public Class TableLayoutPanelPlus
        Inherits TableLayoutPanel
        Public Sub New()
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
                         ControlStyles.OptimizedDoubleBuffer Or
                         ControlStyles.UserPaint, True)
        End Sub
    End Class
End Class
