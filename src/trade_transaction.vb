' Records one deposit or withdrawal of coins in a local SQLite trade history, valuing it in USD
' and in a local currency. Load sets the mode from txtype. Choosing a type fills methodbox, and
' each method change runs getexchangerates, which reads the local currency code from the registry,
' fetches both rates from a price ticker and writes them into the rate boxes. Edits to the amount,
' the price or either rate call updateprices, which redraws the two value boxes. Button1 validates
' the form, recomputes both values with its own copy of the formulas and inserts one row. Option
' Compare Text makes every string comparison and Select Case below case-insensitive, so the
' withdraw list's "Sell: Sats" still matches Case "Sell: sats".
Option Compare Text

Imports System.Data.SQLite

Public Class trade_transaction
    ''' <summary>
    ''' Must be set by the caller before the form loads. Load tests it for "Deposit" and treats any
    ''' other value, including Nothing, as a withdrawal. Button1 also reads it to word the
    ''' empty-counterpart prompt.
    ''' </summary>
    Public txtype As String
    ''' <summary>
    ''' Local currency code read from the registry by getexchangerates. It labels the local rate,
    ''' picks the ticker conversion and is stored as PURCHASEWITH for the local methods, so it stays
    ''' Nothing until a rate fetch has run with both combos selected.
    ''' </summary>
    Private localcurrencyx As String
    ''' <summary>
    ''' Discards the entry by closing the form without touching the database.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the form, asks for confirmation on soft problems, then recomputes the USD and
    ''' local values and writes one HISTORY row; any failed check leaves canproceed False and
    ''' nothing is saved.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim canproceed As Boolean = True
        ' Only the exact text 0 is caught here; "0.0", a negative number or non-numeric text gets
        ' past this check.
        If amountbox.Text = "0" Then
            MsgBox("Error: ETN Amount must be > 0")
            canproceed = False
        End If


        ' VB's And does not short-circuit, so every box is tested even after an earlier check
        ' failed; testing canproceed keeps an earlier refusal from showing a second message. The
        ' price box is required here even when typebox hid it.
        If canproceed = True And (typebox.Text = Nothing Or typebox.Text = "" Or methodbox.Text = Nothing Or methodbox.Text = "" Or pricebox.Text = Nothing Or pricebox.Text = "" Or amountbox.Text = Nothing Or amountbox.Text = "") Then
            MsgBox("Please fill in Type, Method, Price, Amount.")
            canproceed = False
        End If



        ' Mined entries skip this prompt because typebox_SelectedIndexChanged fills the hidden
        ' counterpart box with "Miner".
        If canproceed = True And (tofrombox.Text = Nothing Or tofrombox.Text = "") And typebox.Text <> Nothing And Not typebox.Text.Contains("Mined") Then
            Dim blank_to_from As String = "To"
            ' Deposits call the counterpart "From" and everything else "To", matching the label
            ' set in Load.
            If txtype = "Deposit" Then
                blank_to_from = "From"
            Else
                blank_to_from = "To"
            End If

            Dim msgboxret As Object = MsgBox(blank_to_from & " box is empty." & vbNewLine & "Continue?", vbYesNo, "Confirm")
            If msgboxret = MsgBoxResult.Yes Then
                canproceed = True
            Else
                canproceed = False
            End If


        End If


        ' Warns only when both rates are missing or zero; a single zero rate is accepted and
        ' yields a zero value in that currency.
        If canproceed = True And (usdratebox.Text = Nothing Or usdratebox.Text = "" Or usdratebox.Text = "0") And (localratebox.Text = Nothing Or localratebox.Text = "" Or localratebox.Text = "0") Then
            Dim msgboxret As Object = MsgBox("Both USD and Local Currency rates are $0 or empty." & vbNewLine & "Continue?", vbYesNo, "Confirm")
            If msgboxret = MsgBoxResult.Yes Then
                canproceed = True
            Else
                canproceed = False
            End If


        End If

        If canproceed = True Then
            ' The path is relative, so the database file is resolved against the process's current
            ' working directory.
            Dim connection As New SQLiteConnection("Data Source=database.tradehistory;Version=3;")
            Dim command As SQLiteCommand
            connection.Open()
            command = connection.CreateCommand

            Dim datex As String
            Dim typex As String
            Dim amountx As Decimal
            Dim tofromx As String
            Dim tofrombox_label As String
            Dim usdrate As String
            Dim pricex As String
            Dim exchangerate As String


            ' The short date string uses the current culture's format, so stored dates follow the
            ' machine's regional settings.
            datex = DateTimePicker1.Value.ToShortDateString
            typex = typebox.SelectedItem.ToString
            ' Throws FormatException on text that is not a decimal, after the connection has
            ' already been opened.
            amountx = Decimal.Parse(amountbox.Text)
            tofromx = tofrombox.Text
            tofrombox_label = tofrom.Text
            pricex = pricebox.Text
            usdrate = usdratebox.Text
            exchangerate = localratebox.Text

            '--- BEGIN EXCHANGE RATE CODE ---

            Dim purchasedwith_currency As String = "USD"
            Dim usdvaluex As String
            Dim localvaluex As String


            ' Mirrors the Select in updateprices, but here the free methods use localratebox
            ' directly and any unlisted method stores zero values; a change to one formula has to
            ' be copied to the other for the preview to match the saved row.
            Select Case methodbox.SelectedItem.ToString()
                Case "Buy: sats"
                    ' The price is divided by 100,000,000 before pricing. For example, amount
                    ' 1000, price 50 and USD rate 40000 give 1000 × 0.0000005 = 0.0005, then ×
                    ' 40000 = 20, stored as -20 because buys are negated.
                    usdvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 100000000)) * Decimal.Parse(usdrate))
                    localvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 100000000)) * Decimal.Parse(exchangerate))
                    purchasedwith_currency = "BTC"

                Case "Sell: sats"
                    usdvaluex = ((amountx * (Decimal.Parse(pricex) / 100000000) * Decimal.Parse(usdrate)))
                    localvaluex = ((amountx * (Decimal.Parse(pricex) / 100000000) * Decimal.Parse(exchangerate)))

                    purchasedwith_currency = "BTC"
                Case "Buy: eths"
                    ' Same shape as the sats case but with a divisor of 10,000,000. For example,
                    ' amount 1000, price 5 and rate 2000 give 1000 × 0.0000005 × 2000 = 1, stored
                    ' as -1.
                    usdvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(exchangerate)))
                    purchasedwith_currency = "ETH"
                Case "Sell: eths"
                    usdvaluex = ((amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(usdrate)))
                    localvaluex = ((amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(exchangerate)))
                    purchasedwith_currency = "ETH"
                Case "Buy: USD"
                    ' The price alone gives the USD value. The local value divides that by the USD
                    ' rate and multiplies by the local rate; for example, 100 × 0.01 = 1, and 1 /
                    ' 0.01 × 0.008 = 0.8. A zero USD rate makes the division throw.
                    usdvaluex = (0 - (amountx * Decimal.Parse(pricex)))
                    localvaluex = ((-usdvaluex) / Decimal.Parse(usdrate)) * Decimal.Parse(exchangerate)
                Case "Sell: USD"
                    usdvaluex = (amountx * Decimal.Parse(pricex))
                    localvaluex = ((usdvaluex) / Decimal.Parse(usdrate)) * Decimal.Parse(exchangerate)
                Case "Buy: local"
                    ' Mirror of the USD cases: the price fixes the local value, and the USD value
                    ' is derived through both rates. A zero local rate makes the division throw.
                    localvaluex = (0 - (amountx * Decimal.Parse(pricex)))
                    usdvaluex = ((-localvaluex) / Decimal.Parse(exchangerate)) * Decimal.Parse(usdrate)
                    ' Records the registry currency code set by the last getexchangerates run.
                    purchasedwith_currency = localcurrencyx
                Case "Sell: local"
                    localvaluex = (amountx * Decimal.Parse(pricex))
                    usdvaluex = ((localvaluex) / Decimal.Parse(exchangerate)) * Decimal.Parse(usdrate)
                    purchasedwith_currency = localcurrencyx
                ' The free methods carry no price, so each value is simply amount × rate, negated
                ' for outgoing methods. For example, 500 × 0.004 = 2 for Donate In and -2 for
                ' Donate Out.
                Case "Mined: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(exchangerate))
                Case "Donate In: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(exchangerate))
                Case "Donate Out: Free"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(exchangerate)))
                Case "Transfer In: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(exchangerate))
                Case "Transfer Out: Free"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(exchangerate)))

                Case "Purchase"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(exchangerate)))

                Case "Vendor Sale"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(exchangerate))

                ' An unlisted method is stored with zero in both value columns.
                Case Else
                    usdvaluex = 0
                    localvaluex = 0
            End Select

            ' usdvaluex and localvaluex are Strings, so each Decimal result was converted with
            ' current-culture formatting; the boxes show it unrounded, and the same text goes into
            ' the database.
            localvalueboxX.Text = "$" & localvaluex.ToString
            usdvalueboxX.Text = "$" & usdvaluex.ToString

            '--- END EXCHANGE RATE CODE ---

            If tofrombox_label.ToLower = "from:" Then
                ' A deposit (label "From:") puts the counterpart into FROMX and leaves TOX blank; a
                ' withdrawal (label "To:") puts it into TOX and leaves FROMX blank.
                command.CommandText = "INSERT INTO HISTORY (DATE, TYPE, ETNAMOUNT, EXCHANGERATE, USDTVALUE, LOCALVALUE, FROMX, TOX, PURCHASEWITH) VALUES (@date,@type,@amount,@rate,@usdvalue,@localvalue,@tofrom,'',@purchasewith)"
            Else
                command.CommandText = "INSERT INTO HISTORY (DATE, TYPE, ETNAMOUNT, EXCHANGERATE, USDTVALUE, LOCALVALUE, TOX, FROMX, PURCHASEWITH) VALUES (@date,@type,@amount,@rate,@usdvalue,@localvalue,@tofrom,'',@purchasewith);"
            End If
            ' Values are bound as parameters, so quotes or other SQL characters in the counterpart
            ' text are stored exactly as typed.
            command.Parameters.AddWithValue("@date", datex)
            command.Parameters.AddWithValue("@type", typex)
            command.Parameters.AddWithValue("@amount", CStr(amountx))
            ' The EXCHANGERATE column receives the USD rate; the local rate is kept only through
            ' LOCALVALUE.
            command.Parameters.AddWithValue("@rate", usdrate)
            command.Parameters.AddWithValue("@usdvalue", usdvaluex)
            command.Parameters.AddWithValue("@localvalue", localvaluex)
            command.Parameters.AddWithValue("@tofrom", tofromx)
            command.Parameters.AddWithValue("@purchasewith", purchasedwith_currency)
            command.ExecuteNonQuery()
            Application.DoEvents()

            connection.Close()
            ' Closing ends the dialog once the row is written; Button2 closes it without saving.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Load runs after txtype is set. The withdraw branch swaps in the withdraw captions and
    ''' replaces both combo lists; the deposit branch leaves the lists as they are.
    ''' </summary>
    Private Sub trade_transaction_Load(sender As Object, e As EventArgs) Handles Me.Load
        If txtype = "Deposit" Then
            'setup deposit
            Me.Text = "Deposit"
        Else
            'setup withdraw

            Me.Text = "Withdraw"
            titlebar.Text = "Withdraw Electroneum"
            methodtitle.Text = "Withdraw Method:"


            ' Choosing a type rebuilds this list anyway, so these entries only matter until the
            ' first type selection.
            methodbox.Items.Clear()
            methodbox.Items.Add("Donate Out")
            methodbox.Items.Add("Sell: Sats")
            methodbox.Items.Add("Sell: Eths")
            methodbox.Items.Add("Sell: USD")
            methodbox.Items.Add("Transfer Out: Free")

            typebox.Items.Clear()
            typebox.Items.Add("Donate Out")
            typebox.Items.Add("Exchange: Sell")
            typebox.Items.Add("Transfer Out")
            typebox.Items.Add("Purchase Made")

            ' Button1 checks this label text to decide whether the counterpart goes into FROMX or
            ' TOX.
            tofrom.Text = "To:"
        End If
        ' On first load this returns at once unless both combos already have a selection.
        getexchangerates()
    End Sub


    ''' <summary>
    ''' Refreshes the rate labels and the value preview, then fetches the local and USD rates for
    ''' the coin implied by the selected method and writes them into the rate boxes. Both combos
    ''' must be selected.
    ''' </summary>
    Private Sub getexchangerates()
        If methodbox.SelectedItem Is Nothing Or typebox.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' coincode only labels the rate fields, while coinexcode is the id placed in the ticker
        ' URL. Every method not listed for BTC or ETH uses the ETN pair.
        Dim coincode As String = "BTC"
        Dim coinexcode As String = 1
        ' Falls back to "USD" when the LocalCurrency value is absent; Button1 reuses the result,
        ' so it must be read before saving.
        localcurrencyx = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "LocalCurrency", "USD")
        Select Case methodbox.SelectedItem.ToString()
            Case "Buy: sats"
                coincode = "BTC"
                coinexcode = "1"
            Case "Sell: sats"
                coincode = "BTC"
                coinexcode = "1"
            Case "Buy: eths"
                coincode = "ETH"
                coinexcode = "1027"
            Case "Sell: eths"
                coincode = "ETH"
                coinexcode = "1027"
            Case "Buy: USD"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Sell: USD"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Buy: local"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Sell: local"
                coincode = "ETN"
                coinexcode = "2137"

            Case "Vendor Sale"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Purchase"
                coincode = "ETN"
                coinexcode = "2137"

            Case "Donate In: Free"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Donate Out: Free"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Transfer In: Free"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Transfer Out: Free"
                coincode = "ETN"
                coinexcode = "2137"
            Case "Mined: Free"
                coincode = "ETN"
                coinexcode = "2137"
            Case Else
                coincode = "ETN"
                coinexcode = "2137"

        End Select


        USDratetext.Text = "USD - " & coincode & " exchange rate at time of purchase:"
        localratetext.Text = localcurrencyx & " - " & coincode & " exchange rate at time of purchase:"

        ' Recomputes the values with the rates currently in the boxes, before the network calls
        ' replace them.
        updateprices()


        ' -------------- BEGIN GET RATES ---------------

        Dim httpreq As System.Net.HttpWebRequest
        Dim httpresp As System.Net.HttpWebResponse = Nothing
        ' The URL combines the PriceTickerApi setting, the coin id and the currency code.
        ' GetResponse blocks the UI thread until the server answers.
        httpreq = System.Net.HttpWebRequest.Create(My.Settings.PriceTickerApi & "/ticker/" & coinexcode & "/?convert=" & localcurrencyx)
        ' A failed request ends the fetch here, so both rate boxes keep their previous text.
        Try
            httpresp = httpreq.GetResponse()
        Catch ex As System.Net.WebException
            ' Closing the error response releases its connection before leaving.
            ex.Response?.Close()
            Exit Sub
        End Try
        Dim reader As New System.IO.StreamReader(httpresp.GetResponseStream())
        Dim responsetext As String
        responsetext = reader.ReadToEnd()
        httpresp.Close()

        ' Pulls the rate out of the raw text. The text after the first occurrence of the currency
        ' code is cut at the first comma and split on ": ", and the third piece is the number; for
        ' example, a segment "x: y: 0.0123" gives the pieces "x", "y" and "0.0123". If the code
        ' never appears, index 1 is out of range and this throws.
        Dim outputsplit1 As Object = Split(responsetext, localcurrencyx)
        Dim outputsplit2 As Object = Split(outputsplit1(1), ",")
        Dim outputsplit3 As Object = Split(outputsplit2(0), ": ")

        Dim rate As Decimal
        ' InvariantCulture reads the dot as the decimal separator, whatever the machine's regional
        ' settings.
        rate = Decimal.Parse(outputsplit3(2), Globalization.CultureInfo.InvariantCulture)

        ' Rounded to 2 places away from zero, so 0.125 becomes 0.13. Setting Text raises
        ' localratebox_TextChanged, which reruns updateprices.
        localratebox.Text = Math.Round(rate, 2, MidpointRounding.AwayFromZero)

        '----- 

        httpreq = System.Net.HttpWebRequest.Create(My.Settings.PriceTickerApi & "/ticker/" & coinexcode & "/?convert=USD")
        ' A failure here keeps the new local rate but leaves the old USD rate in its box.
        Try
            httpresp = httpreq.GetResponse()
        Catch ex As System.Net.WebException
            ex.Response?.Close()
            Exit Sub
        End Try
        reader = New System.IO.StreamReader(httpresp.GetResponseStream())
        responsetext = reader.ReadToEnd()
        httpresp.Close()

        ' Same parsing as above, keyed on "USD"; the first "USD" anywhere in the response decides
        ' where the cut starts.
        outputsplit1 = Split(responsetext, "USD")
        outputsplit2 = Split(outputsplit1(1), ",")
        outputsplit3 = Split(outputsplit2(0), ": ")

        rate = Decimal.Parse(outputsplit3(2), Globalization.CultureInfo.InvariantCulture)

        ' Rounded to four places here, so a small USD rate such as 0.00347 keeps more precision
        ' (0.0035) than the local rate's two places.
        usdratebox.Text = Math.Round(rate, 4, MidpointRounding.AwayFromZero)

    End Sub

    ''' <summary>
    ''' Rebuilds methodbox for the chosen type and shows or hides the price and counterpart fields.
    ''' Setting SelectedIndex fires methodbox_SelectedIndexChanged, so together with the call at the
    ''' end the rates are fetched twice per type change.
    ''' </summary>
    Private Sub typebox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles typebox.SelectedIndexChanged
        ' These are reset first because only the Mined case hides the counterpart; every other
        ' case relies on these lines to show it again.
        tofrom.Visible = True
        tofrombox.Visible = True

        ' SelectedItem is an Object compared against strings, so the comparison is late-bound and
        ' follows Option Compare Text.
        Select Case typebox.SelectedItem
            Case "Purchase Made"
                methodbox.Items.Clear()
                methodbox.Items.Add("Purchase")
                methodbox.SelectedIndex = 0

                ' The price box is hidden for free methods, but Button1 still refuses an empty
                ' price, so any text left in it satisfies that check.
                pricebox.Visible = False
                pricetext.Visible = False

            Case "Vendor Sale"
                methodbox.Items.Clear()
                methodbox.Items.Add("Vendor Sale")
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False


            Case "Exchange: Sell"
                methodbox.Items.Clear()
                methodbox.Items.Add("Sell: sats")
                methodbox.Items.Add("Sell: eths")
                methodbox.Items.Add("Sell: USD")
                methodbox.Items.Add("Sell: local")
                methodbox.SelectedIndex = 0
                methodbox.Visible = True
                methodtitle.Visible = True

                pricebox.Visible = True
                pricetext.Visible = True

            Case "Exchange: Buy"
                methodbox.Items.Clear()
                methodbox.Items.Add("Buy: sats")
                methodbox.Items.Add("Buy: eths")
                methodbox.Items.Add("Buy: USD")
                methodbox.Items.Add("Buy: local")
                methodbox.SelectedIndex = 0
                methodbox.Visible = True
                methodtitle.Visible = True

                pricebox.Visible = True
                pricetext.Visible = True

            Case "Donate Out"
                methodbox.Items.Clear()
                methodbox.Items.Add("Donate Out: Free")
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False

            Case "Donate In"
                methodbox.Items.Clear()
                methodbox.Items.Add("Donate In: Free")
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False

            Case "Transfer Out"
                methodbox.Items.Clear()
                methodbox.Items.Add("Transfer Out: Free")
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False

            Case "Transfer In"
                methodbox.Items.Clear()
                methodbox.Items.Add("Transfer In: Free")
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False

            Case "Mined"
                methodbox.Items.Clear()
                methodbox.Items.Add("Mined: Free")
                tofrom.Visible = False
                ' Filled with "Miner" so the saved row gets a counterpart although the box is
                ' hidden; switching to another type does not clear this text.
                tofrombox.Text = "Miner"
                tofrombox.Visible = False
                methodbox.SelectedIndex = 0

                pricebox.Visible = False
                pricetext.Visible = False
            ' Type texts not listed above fall back to a mixed list of outgoing methods.
            Case Else
                methodbox.Items.Clear()
                methodbox.Items.Add("Donate Out: Free")
                methodbox.Items.Add("Sell: sats")
                methodbox.Items.Add("Sell: eths")
                methodbox.Items.Add("Sell: USD")
                methodbox.Items.Add("Sell: local")
                methodbox.Items.Add("Transfer: Free")
                methodbox.SelectedIndex = 0
                methodbox.Visible = True
                methodtitle.Visible = True

                pricebox.Visible = True
                pricetext.Visible = True
        End Select


        getexchangerates()
    End Sub

    ''' <summary>
    ''' Each method change starts a new rate fetch of two web requests.
    ''' </summary>
    Private Sub methodbox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles methodbox.SelectedIndexChanged
        getexchangerates()
    End Sub

    ''' <summary>
    ''' Every keystroke in the amount, price or either rate box reruns updateprices, which returns
    ''' without changes on input it cannot parse.
    ''' </summary>
    Private Sub pricebox_TextChanged(sender As Object, e As EventArgs) Handles pricebox.TextChanged
        updateprices()
    End Sub

    Private Sub amountbox_TextChanged(sender As Object, e As EventArgs) Handles amountbox.TextChanged
        updateprices()
    End Sub

    Private Sub usdratebox_TextChanged(sender As Object, e As EventArgs) Handles usdratebox.TextChanged
        updateprices()

    End Sub


    ''' <summary>
    ''' Preview-only version of Button1's math. It uses the same per-method formulas, never touches
    ''' the database, and redraws the two value boxes only when the amount is above zero.
    ''' </summary>
    Public Sub updateprices()
        '--- BEGIN EXCHANGE RATE CODE ---
        If methodbox.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim amountx As Decimal
        Dim usdrate As String
        Dim pricex As String
        Dim exchangerate As String


        ' An amount that does not read as a number counts as zero.
        Decimal.TryParse(amountbox.Text, amountx)
        pricex = pricebox.Text
        usdrate = usdratebox.Text
        exchangerate = localratebox.Text
        ' A price or rate box that is emptied or half typed leaves the displayed values unchanged.
        If Not (Decimal.TryParse(pricex, Nothing) And Decimal.TryParse(usdrate, Nothing) And Decimal.TryParse(exchangerate, Nothing)) Then Exit Sub

        Dim usdvaluex As String
        ' Starts as the local rate text so the free methods below can parse it as the rate; each
        ' case then overwrites it with the computed value.
        Dim localvaluex As String = exchangerate

        ' A zero, negative or unparsable amount leaves the previous values on screen.
        If amountx > 0 Then

            Select Case methodbox.SelectedItem.ToString()
                Case "Buy: sats"
                    ' The exchange cases match Button1's formulas, so the preview shows what will
                    ' be saved, apart from rounding.
                    usdvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 100000000)) * Decimal.Parse(usdrate))
                    localvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 100000000)) * Decimal.Parse(exchangerate))

                Case "Sell: sats"
                    usdvaluex = ((amountx * (Decimal.Parse(pricex) / 100000000) * Decimal.Parse(usdrate)))
                    localvaluex = ((amountx * (Decimal.Parse(pricex) / 100000000) * Decimal.Parse(exchangerate)))

                Case "Buy: eths"
                    usdvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(exchangerate)))
                Case "Sell: eths"
                    usdvaluex = ((amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(usdrate)))
                    localvaluex = ((amountx * (Decimal.Parse(pricex) / 10000000) * Decimal.Parse(exchangerate)))
                Case "Buy: USD"
                    usdvaluex = (0 - (amountx * Decimal.Parse(pricex)))
                    localvaluex = ((-usdvaluex) / Decimal.Parse(usdrate)) * Decimal.Parse(exchangerate)
                Case "Sell: USD"
                    usdvaluex = (amountx * Decimal.Parse(pricex))
                    localvaluex = ((usdvaluex) / Decimal.Parse(usdrate)) * Decimal.Parse(exchangerate)
                Case "Buy: local"
                    localvaluex = (0 - (amountx * Decimal.Parse(pricex)))
                    usdvaluex = ((-localvaluex) / Decimal.Parse(exchangerate)) * Decimal.Parse(usdrate)
                Case "Sell: local"
                    localvaluex = (amountx * Decimal.Parse(pricex))
                    usdvaluex = ((localvaluex) / Decimal.Parse(exchangerate)) * Decimal.Parse(usdrate)
                Case "Mined: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(localvaluex))
                Case "Donate In: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(localvaluex))
                Case "Donate Out: Free"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(localvaluex)))
                Case "Transfer In: Free"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(localvaluex))
                Case "Transfer Out: Free"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(localvaluex)))

                Case "Purchase"
                    usdvaluex = (0 - (amountx * Decimal.Parse(usdrate)))
                    localvaluex = (0 - (amountx * Decimal.Parse(localvaluex)))

                Case "Vendor Sale"
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(localvaluex))
                ' Unlike Button1, an unlisted method is valued here as amount × rate instead of
                ' zero, so the preview can differ from the saved row.
                Case Else
                    usdvaluex = (amountx * Decimal.Parse(usdrate))
                    localvaluex = (amountx * Decimal.Parse(exchangerate))

            End Select

            ' Math.Round with no mode uses banker's rounding to 4 places, so 0.00125 becomes
            ' 0.0012; Button1 saves the unrounded value.
            localvalueboxX.Text = "$" & Math.Round(Decimal.Parse(localvaluex), 4)
            usdvalueboxX.Text = "$" & Math.Round(Decimal.Parse(usdvaluex), 4)

        End If
        '--- END EXCHANGE RATE CODE ---
    End Sub

    ''' <summary>
    ''' Local rate edits also refresh the preview, including the write made in getexchangerates.
    ''' </summary>
    Private Sub localratebox_TextChanged(sender As Object, e As EventArgs) Handles localratebox.TextChanged
        updateprices()
    End Sub
End Class
