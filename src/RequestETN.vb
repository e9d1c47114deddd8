' Builds a payment-request QR code from an amount and a wallet address and shows it on the form.
' On load the amount is asked for first. The wallet is then read from a per-user registry value
' and asked for again until it passes a check, and Drawqrcode renders the code to a PNG in the
' user's app data folder and points PictureBox1 at it. Button5 acts on the choice in ComboBox1: it
' copies the picture, asks again for the amount or wallet and redraws, or opens the saved PNG. The
' fields etnamount, etnwallet and valid are shared by all the prompting methods.
Imports KeepDynamic.Barcode.Generator

Public Class RequestETN

    ''' <summary>
    ''' etnamount holds the last accepted amount as text, and etnwallet holds the address that is
    ''' also written to the registry.
    ''' </summary>
    Dim etnamount, etnwallet As String
    ''' <summary>
    ''' valid is a loop flag reused by the load handler, getamount and getwallet, so each sets it to
    ''' False before its own loop.
    ''' </summary>
    Dim valid As Boolean

    Private Sub RequestETN_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        getamount()

        ' "x" is returned when the value is missing, and the loop below treats it as no wallet set
        ' up.
        etnwallet = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", "x")

        If etnwallet Is Nothing Then
            etnwallet = "x"
        End If

        valid = False

        While valid = False
            If etnwallet.Equals("x") Then
                valid = False
                etnwallet = InputBox("You have not setup a valid ETN Wallet address." & vbCrLf & "Please do so now.", "Request ETN")
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", etnwallet)
            ElseIf Not etnwallet.ToLower.Contains("etn-") And etnwallet.Length <= 9 Then
                valid = False
                etnwallet = InputBox("You have not setup a valid ETN Wallet address." & vbCrLf & "Please do so now.", "Request ETN")
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", etnwallet)
            Else
                valid = True
            End If
            If etnwallet.Equals("") Or etnwallet Is Nothing Then
                ' An empty reply to the prompt ends loading without drawing a code.
                Exit Sub
            End If
        End While

        ' This is reached only with a wallet that passed the check.
        Drawqrcode()


    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        If ComboBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' Choices are matched by substring, so the order of the ElseIf tests decides which branch
        ' a text containing several keywords takes.
        Dim choice = ComboBox1.SelectedItem.ToString

        If choice.Contains("Copy") Then

            ' Until a code is drawn there is nothing to copy.
            If PictureBox1.Image Is Nothing Then Exit Sub
            Clipboard.SetImage(PictureBox1.Image)

            MsgBox("Copied to clipboard", MsgBoxStyle.OkOnly, "Request ETN")

        ElseIf choice.Contains("amount") Then

            getamount()
            Drawqrcode()

        ElseIf choice.Contains("Save") Then

            Dim savepath = Application.UserAppDataPath

            ' The file is this screen's only after Drawqrcode has drawn a code.
            If PictureBox1.ImageLocation Is Nothing Then Exit Sub
            ' Opens the PNG last written by Drawqrcode through Process.Start.
            Process.Start(savepath & "/barcode-qrcode-vbnet1.png")

        ElseIf choice.Contains("Post") Then
            Exit Sub


        ElseIf choice.Contains("wallet") Then

            getwallet()
            Drawqrcode()

        End If


    End Sub


    Sub Drawqrcode()

        ' A cancelled prompt leaves the amount or wallet empty, and no code is drawn without both.
        If etnamount = "" Or etnwallet = "" Then Exit Sub
        amountbox.Text = "@ " + etnamount + " ETN"

        walletbox.Text = "to: " + etnwallet

        Dim rnd As New Random
        ' Next excludes its upper bound, so reference is 1000 to 9998; adding 1000000000 gives a
        ' ten-digit value such as 1000004321.
        Dim reference As Int64 = rnd.Next(1000, 9999)

        reference = 1000000000 + reference

        Dim qrCode As New QRCode()

        ' The payload is wallet/reference/amount, for example "etn-abc/1000004321/2.5".
        qrCode.CodeText = etnwallet & "/" & reference & "/" & etnamount
        qrCode.DataMode = QRCodeDataMode.None
        qrCode.Version = QRCodeVersion.Version06
        qrCode.ECL = QRCodeECL.None
        qrCode.ProcessTilde = True
        qrCode.GraphicsUnit = GraphicsUnit.Pixel
        qrCode.X = 8.0F
        qrCode.LeftMargin = 0.0F
        qrCode.RightMargin = 0.0F
        qrCode.TopMargin = 0.0F
        qrCode.BottomMargin = 0.0F
        qrCode.Resolution = 72
        qrCode.Rotate = Rotate.None
        qrCode.Format = System.Drawing.Imaging.ImageFormat.Png

        Dim savepath = Application.UserAppDataPath

        ' Each draw overwrites the same file, so only the latest code is kept.
        qrCode.drawBarcode(savepath & "/barcode-qrcode-vbnet1.png")

        ' Setting ImageLocation loads the picture from the file, and the Save branch of Button5
        ' uses it as the sign that a code exists.
        PictureBox1.ImageLocation = (savepath & "/barcode-qrcode-vbnet1.png")

    End Sub

    Sub getamount()

        valid = False
        ' previousamount restores the old amount if the prompt is cancelled, so a later redraw
        ' keeps using it.
        Dim previousamount = etnamount

        While valid = False
            etnamount = InputBox("Amount Requested:", "Request ETN", etnamount)
            If etnamount.Equals("") Or etnamount Is Nothing Then
                etnamount = previousamount
                valid = False
                Exit Sub
            ElseIf IsNumeric(etnamount) AndAlso Decimal.Parse(etnamount) > 0 Then
                valid = True
            Else
                valid = False
                MsgBox("Warning: Not a valid amount", MsgBoxStyle.OkOnly, "Request ETN")
            End If
        End While

    End Sub

    Sub getwallet()

        etnwallet = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", "x")

        valid = False

        While valid = False
            etnwallet = InputBox("Enter ETN wallet address.", "Request ETN", etnwallet)
            My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
            ' Empty input is not saved, so a cancelled prompt leaves the stored address unchanged.
            If etnwallet <> "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", etnwallet)
            If Not etnwallet.ToLower.Contains("etn-") And etnwallet.Length <= 9 Then
                valid = False
                ' A failing address gets a second prompt within the same pass, and its answer is
                ' checked on the next pass of the loop.
                etnwallet = InputBox("You have not enetered a valid ETN Wallet address." & vbCrLf & "Please do so now.", "Request ETN", etnwallet)
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sparks").Close()
                If etnwallet <> "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", etnwallet)
            Else
                valid = True
            End If
            If etnwallet.Equals("") Or etnwallet Is Nothing Then
                ' A cancelled prompt keeps the saved wallet.
                etnwallet = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sparks", "ETNWallet", "x")
                Exit Sub
            End If
        End While

    End Sub

End Class
