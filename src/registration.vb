Option Compare Text
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports TarCode.Barcode.Control
Imports System.Security.Cryptography

''' <summary>
''' Payment-confirmation form: it shows a sale id and QR code, polls a payment-check service on a
''' timer, and on confirmation writes a registry flag and closes.
''' </summary>
Public Class registration
    ''' <summary>
    ''' Ticks left before the timeout; each Timer1 tick subtracts one, and FormClosing sets it to
    ''' zero.
    ''' </summary>
    Public countdown As Integer = 300
    Public saleid As Integer
    Dim saledate As Date
    Dim currency As String
    Dim stockitem As New ArrayList
    Dim customer As String
    Public number As New ArrayList
    Dim stockid As New ArrayList
    Dim priceper As New ArrayList
    Dim pricebefore As New ArrayList
    Dim priceafter As New ArrayList
    Dim xtotalbefore As Decimal
    Dim xtotalafter As Decimal
    Dim xexchangerate As Decimal
    Dim xetntotalbefore As Decimal
    Dim xetnfee As Decimal
    Dim xetntotalafter As Decimal
    Dim paddedid
    Dim qrcode
    ''' <summary>
    ''' Flips between 0 and 1 on each active tick, so Begincheck runs on every second tick at most.
    ''' </summary>
    Dim counter As Integer
    Dim companynamex As String
    Dim paymentmade As Boolean
    Dim etnwallet As String
    Dim etnsecret As String
    ''' <summary>
    ''' Set True only by updateregistry; FormClosed reads it to decide whether to exit the
    ''' application.
    ''' </summary>
    Dim paymentok As Boolean
    ''' <summary>
    ''' Stays False until Load has finished building the sale id, so earlier ticks only count down.
    ''' </summary>
    Public active As Boolean
    Public frommain As Boolean
    ''' <summary>
    ''' Serialized to JSON, and that one string is both the request body and the HMAC input, so its
    ''' property names and order define the signed bytes.
    ''' </summary>
    Public Class payload
        Public Property payment_id As String
        Public Property vendor_address As String
    End Class

    ''' <summary>
    ''' The button chosen in the message box is ignored: when opened with frommain and no confirmed
    ''' payment, closing always exits the application.
    ''' </summary>
    Private Sub registration_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If frommain And Not paymentok Then
            Dim returnvalue
            returnvalue = MsgBox("Warning: Registration is required to continue using Sparks" &
            vbNewLine & vbNewLine & "Shutting Down.", MsgBoxStyle.OkCancel, "Registration Cancelled")
            Application.Exit()
        End If
    End Sub
    Private Sub cancel_Click(sender As Object, e As EventArgs) Handles cancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Every close path (cancel, timeout, confirmation) passes through here, so polling stops
    ''' whichever way the form closes.
    ''' </summary>
    Private Sub payment_etn_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Stop()
        Timer1.Enabled = False
        countdown = 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        countdown -= 1
        timeoutbox.Text = "Timeout in " & countdown.ToString & "s"
        If active Then
            ' Begincheck can disable the timer, and the Enabled test keeps the timeout branch from
            ' running after that.
            If countdown < 1 And Timer1.Enabled = True Then
                Timer1.Stop()
                Timer1.Dispose()
                paymentok = False
                MsgBox("Warning!  Electroneum Payment has timed out.")
                Close()
            Else
                If counter = 0 Then
                    counter = 1
                    Begincheck()
                Else
                    counter = 0
                End If
            End If
        End If
    End Sub
    Private Sub payment_etn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tmprand
        Dim readcompletedid
        Dim hexid As String = ""
        Dim getstockitem
        tmprand = Math.Ceiling(Rnd() * 99999)
        etnwallet = "YOUR_ETN_VENDOR_ADDRESS"
        etnsecret = "YOUR_ETN_SECRET_KEY"
        currency = "USD"
        companynamex = Dns.GetHostName

        ' Fixed figures, where the total after (505) is the total before (500) plus the fee (5).
        xetnfee = Integer.Parse(5)
        xetntotalbefore = CDec(500)
        xetntotalafter = CDec(505)

        'paddedid
        readcompletedid = companynamex
        ' Appends each host-name character's code as uppercase hex, e.g. "PC1" gives 50, 43, 31,
        ' so "504331".
        For i = 0 To companynamex.Length - 1
            hexid = hexid & Asc(companynamex.Substring(i, 1)).ToString("x").ToUpper
        Next
        ' Keeps at most five hex digits, so "504331" becomes "50433", and a short name like "A"
        ' ("41") is padded to "41000".
        hexid = hexid.Substring(0, Math.Min(5, hexid.Length))
        If hexid.Length < 5 Then
            hexid = hexid.PadRight(5, "0")
        End If
        ' The random part is 1 to 99999, padded to five digits, so a draw of 42 gives
        ' "5043300042".
        paddedid = hexid.ToLower & Format(Integer.Parse(tmprand), "00000")
        saleidbox.Text = paddedid.ToString

        ' Do the qrcode
        getstockitem = "YOUR_ETN_VENDOR_ADDRESS/" & paddedid.ToString & "/1000"

        ' Draws the QR code to qrcode.png in the working directory, then loads that file into
        ' PictureBox2.
        Dim code As Matrix = New Matrix
        code.BarcodeType = MatrixBarcode.QR_Code

        code.Valid_Data = getstockitem
        code.Width_X = 15
        code.WtoH_Ratio = 1
        code.drawToFile("qrcode.png")
        PictureBox2.Load("qrcode.png")

        counter = 0
        active = True
    End Sub

    ''' <summary>
    ''' Signs the payload, posts it, and reads the status from the second space-separated token of
    ''' the reply, where 0 means unpaid and 1 means paid.
    ''' </summary>
    Public Function Begincheck()
        Dim timeoutbox_get As String
        ' This local shadows the field, so the assignment below never changes the field that
        ' FormClosed reads.
        Dim paymentok As Boolean = False
        Dim messageshow As Boolean = False

        Dim a As New payload With {
            .payment_id = paddedid,
            .vendor_address = etnwallet
        }
        Dim data As String = ""
        Dim data_2 = JsonConvert.SerializeObject(a)
        data = Hashmac(data_2)

        Dim Request As HttpWebRequest = HttpWebRequest.Create(My.Settings.PaymentCheckApi & "/vendor/check-payment")
        Request.Method = "POST"
        Request.ContentType = "application/json"

        ' The body is UTF-8 while Hashmac uses ASCII; the two byte sequences match only when the
        ' JSON is pure ASCII.
        Dim bData() As Byte = Encoding.UTF8.GetBytes(data_2)
        Request.ContentLength = bData.Length
        Request.Headers.Add("ETN-SIGNATURE", data)

        ' Opening and writing the request stream happens outside the Try, so failures here
        ' propagate to the Tick handler.
        Dim writeStream As Stream = Request.GetRequestStream()
        writeStream.Write(bData, 0, bData.Length)
        Try

            Dim responseStream As Stream = Request.GetResponse.GetResponseStream
            Dim reader As New StreamReader(responseStream)
            Dim responseFromServer = reader.ReadToEnd()
            reader.Close()

            Dim xresults = responseFromServer.Split(" ")

            Dim xstatus1 As String = ""
            Dim xstatus2 As String = ""
            xstatus1 = xresults(1)

            ' A token such as "1," becomes "1 ", which CInt reads as 1.
            timeoutbox_get = Replace(Replace(xstatus1, ",", " "), "", "")

            If CInt(timeoutbox_get) = 0 Then
                paymentok = False
            ElseIf CInt(timeoutbox_get) = 1 Then
                Timer1.Stop()
                Timer1.Enabled = False
                updateregistry()
            End If

        Catch ex As WebException
            ' Any WebException, including an error status, stops and disposes the timer, so
            ' polling ends until the form is reopened.
            Timer1.Enabled = False
            Timer1.Stop()
            Timer1.Dispose()
            If ex.Response IsNot Nothing Then
                Dim myStreamReader As New StreamReader(ex.Response.GetResponseStream)
                Dim myString As String = myStreamReader.ReadToEnd

                Dim xresults = myString.Split(" ")

                Dim xstatus1 As String = ""
                Dim xstatus2 As String = ""
                xstatus1 = xresults(1)
                timeoutbox_get = Replace(Replace(xstatus1, ",", " "), "", "")
            End If
        End Try
        ' Leaves counter at 1, so the next tick resets it to 0 instead of checking again.
        counter = 1
        Return True
    End Function

    ''' <summary>
    ''' HMAC-SHA256 keyed with the ASCII bytes of etnsecret, returned as 64 uppercase hex
    ''' characters.
    ''' </summary>
    Function Hashmac(ClearString As String) As String
        Dim encoding As New System.Text.ASCIIEncoding
        Dim key = encoding.GetBytes(etnsecret)
        Dim hasher As New HMACSHA256(key)

        Dim message_bytes As Byte() =
            encoding.GetBytes(ClearString)
        Dim hash_bytes As Byte() = hasher.ComputeHash(message_bytes)
        Return ByteToString(hash_bytes)

    End Function

    ' Convert a byte array to a string of hex digits.
    Public Shared Function ByteToString(
        ByVal buff() As Byte
    ) As String

        ' Each byte becomes two uppercase hex digits, e.g. 10 gives "0A", so 32 bytes give 64
        ' characters.
        Dim sb As String = ""
        For i As Integer = 0 To buff.Length - 1
            sb &= buff(i).ToString("X2")
        Next i
        Return sb
    End Function

    Public Sub updateregistry()
        My.Computer.Registry.CurrentUser.CreateSubKey("Sparks")
        ' Registry.SetValue creates the Software subkey if it is missing before storing the flag.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "IsRegistered", True)
        Dim returnvalue
        ' Set before Close so that FormClosed sees a confirmed payment and does not exit the
        ' application.
        paymentok = True
        returnvalue = MsgBox("Success: Payment Confirmed." &
        vbNewLine & vbNewLine & "Sparks is now registered.", MsgBoxStyle.OkCancel, "Registraton Confirmed")
        Close()
    End Sub

End Class
