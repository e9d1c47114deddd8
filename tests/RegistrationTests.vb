Imports System.Net
Imports Sparks
Imports ZXing

''' <summary>
''' Tests the registration dialog: its payment id and QR code, polling that leaves an unpaid user
''' unregistered, and the timeout warning that closes the dialog.
''' </summary>
Public Class RegistrationTests
    Inherits ProgramTest

    <Fact>
    Public Sub PaymentIdComesFromTheHostNameAndItsQrCodeIsShown()
        Dim screen As New registration
        screen.Show()
        ' The expected prefix joins the host name's characters as lower-case hex codes, pads with
        ' zeros and keeps five: a host "ab" gives "6162", then "61620".
        Dim hex = String.Concat(Dns.GetHostName().Select(Function(c) AscW(c).ToString("x"))).PadRight(5, "0"c).Substring(0, 5)
        Assert.Matches("^" & hex & "\d{5}$", screen.saleidbox.Text)
        Using picture As New Bitmap("qrcode.png")
            Assert.Equal("YOUR_ETN_VENDOR_ADDRESS/" & screen.saleidbox.Text & "/1000", New BarcodeReader().Decode(picture).Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnpaidAnswerKeepsPolling()
        SetValue("IsRegistered", Nothing)
        Dim screen As New registration
        screen.Show()
        Pump(5000)
        Assert.True(screen.Visible)
        Assert.True(screen.Timer1.Enabled)
        ' The range allows for tick timing over the five pumped seconds.
        Assert.InRange(screen.countdown, 294, 297)
        Assert.Null(GetValue("IsRegistered"))
    End Sub

    <Fact>
    Public Sub TimeOutClosesTheScreen()
        Dim screen As New registration
        screen.Show()
        screen.countdown = 1
        Using answers As New Dialogs("OK")
            Pump(1500)
            Assert.Equal("Warning!  Electroneum Payment has timed out.", answers.Prompts.Single())
        End Using
        Assert.True(screen.IsDisposed)
    End Sub
End Class
