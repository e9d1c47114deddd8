Imports Sparks
Imports ZXing

''' <summary>
''' Tests the payment request screen. On Show it asks for an amount and, when the stored wallet is
''' missing or refused, a wallet. It then draws a QR code whose text is the wallet, a reference and
''' the amount, joined by slashes. The Go helper runs the list actions: changing the amount or
''' wallet prompts again and redraws, cancelled prompts keep the earlier values, and saving hands
''' the picture's path to the opener.
''' </summary>
Public Class RequestEtnTests
    Inherits ProgramTest

    Private Const WalletPrompt As String = "You have not setup a valid ETN Wallet address." & vbCrLf & "Please do so now."

    ''' <summary>
    ''' Splitting on "/" yields the wallet, the reference and the amount at indexes 0, 1 and 2, the
    ''' order the assertions index into.
    ''' </summary>
    Private Shared Function Decode(file As String) As String()
        Using picture As New Bitmap(file)
            Return New BarcodeReader().Decode(picture).Text.Split("/"c)
        End Using
    End Function

    ''' <summary>Picks an entry of the screen's list and presses Go.</summary>
    Private Shared Sub Go(screen As RequestETN, entry As String)
        screen.ComboBox1.SelectedItem = entry
        screen.Button5.PerformClick()
    End Sub

    <Fact>
    Public Sub DrawsTheQrCodeOfWalletReferenceAndAmount()
        SetValue("ETNWallet", Nothing)
        ' The answers go in order: the amount box first, then the wallet box, since no wallet is
        ' stored.
        Using answers As New Dialogs("250", "etn-test-wallet")
            Dim screen As New RequestETN
            screen.Show()
            Dim parts = Decode(screen.PictureBox1.ImageLocation)
            Assert.Equal("etn-test-wallet", parts(0))
            ' Only the reference's shape is checked: a fixed prefix, then five digits.
            Assert.Matches("^10000\d{5}$", parts(1))
            Assert.Equal("250", parts(2))
            Assert.Equal("@ 250 ETN", screen.amountbox.Text)
            Assert.Equal("etn-test-wallet", GetValue("ETNWallet"))
            Assert.Equal({"Amount Requested:", WalletPrompt}, answers.Prompts)
        End Using
    End Sub

    <Fact>
    Public Sub AsksAgainForAnInvalidAmountOrWallet()
        SetValue("ETNWallet", "wallet")
        ' "abc" is refused and "OK" dismisses the warning before "12.5" is taken. The stored
        ' "wallet" and then "short" are both refused, so the wallet prompt appears twice before
        ' "etn-test-wallet" passes.
        Using answers As New Dialogs("abc", "OK", "12.5", "short", "etn-test-wallet")
            Dim screen As New RequestETN
            screen.Show()
            Assert.Equal({"Amount Requested:", "Warning: Not a valid amount", "Amount Requested:", WalletPrompt, WalletPrompt}, answers.Prompts)
            ' The index filter drops the reference, leaving the wallet and the amount.
            Assert.Equal({"etn-test-wallet", "12.5"}, Decode(screen.PictureBox1.ImageLocation).Where(Function(part, i) i <> 1))
        End Using
    End Sub

    <Fact>
    Public Sub ChangingAmountOrWalletDrawsANewCode()
        SetValue("ETNWallet", "etn-test-wallet")
        ' "250" answers the opening amount prompt, and the next two answers go to the two Go
        ' steps.
        Using answers As New Dialogs("250", "300", "etn-other-wallet")
            Dim screen As New RequestETN
            screen.Show()
            Go(screen, "Change ETN amount")
            Assert.Equal("300", Decode(screen.PictureBox1.ImageLocation)(2))
            Go(screen, "Change wallet address")
            Assert.Equal({"etn-other-wallet", "300"}, Decode(screen.PictureBox1.ImageLocation).Where(Function(part, i) i <> 1))
            Assert.Equal("etn-other-wallet", GetValue("ETNWallet"))
            ' Changing the wallet asks with its own prompt text, not the missing-wallet one.
            Assert.Equal({"Amount Requested:", "Amount Requested:", "Enter ETN wallet address."}, answers.Prompts)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledPromptsKeepAmountAndWalletAndDrawNoCodeWithoutThem()
        SetValue("ETNWallet", "etn-test-wallet")
        ' Each Nothing answer leaves its input box untyped and the box is closed, which the screen
        ' takes as a cancel, so earlier values stay.
        Using answers As New Dialogs(Nothing, "250", Nothing, Nothing, Nothing)
            Dim screen As New RequestETN
            screen.Show()
            Assert.Null(screen.PictureBox1.ImageLocation)
            Go(screen, "Copy to clipboard")
            Go(screen, "Save to file")
            Pump(300)
            ' No opener log means saving with no code drawn launched nothing.
            Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "xdg-open.log")))
            Go(screen, "Change ETN amount")
            Go(screen, "Change wallet address")
            Assert.Equal("etn-test-wallet", GetValue("ETNWallet"))
            Assert.Equal({"etn-test-wallet", "250"}, Decode(screen.PictureBox1.ImageLocation).Where(Function(part, i) i <> 1))
            Go(screen, "Change ETN amount")
            Assert.Equal("250", Decode(screen.PictureBox1.ImageLocation)(2))
            Assert.Equal(5, answers.Prompts.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SaveToFileOpensTheSavedPicture()
        SetValue("ETNWallet", "etn-test-wallet")
        Using answers As New Dialogs("25.5")
            Dim screen As New RequestETN
            screen.Show()
            Go(screen, "Save to file")
            Dim saved = Opened()
            ' The expected path joins UserAppDataPath and the file name with a forward slash, as
            ' the program handed it to the opener.
            Assert.Equal(Application.UserAppDataPath & "/barcode-qrcode-vbnet1.png", saved)
            Assert.Equal("25.5", Decode(saved)(2))
        End Using
    End Sub
End Class
