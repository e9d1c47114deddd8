' Replacement for KeepDynamic.Barcode.Generator, which no registry serves: only the members that
' RequestETN calls. drawBarcode writes a real, scannable QR code of CodeText (see QrDrawing).
Imports System.Drawing.Imaging

Namespace KeepDynamic.Barcode.Generator

    Public Enum QRCodeDataMode
        None
    End Enum

    Public Enum QRCodeVersion
        Version06 = 6
    End Enum

    Public Enum QRCodeECL
        None
    End Enum

    Public Enum Rotate
        None
    End Enum

    Public Class QRCode
        Public Property CodeText As String
        Public Property DataMode As QRCodeDataMode
        Public Property Version As QRCodeVersion
        Public Property ECL As QRCodeECL
        Public Property ProcessTilde As Boolean
        Public Property GraphicsUnit As GraphicsUnit
        ''' <summary>Module size, in pixels.</summary>
        Public Property X As Single
        Public Property LeftMargin As Single
        Public Property RightMargin As Single
        Public Property TopMargin As Single
        Public Property BottomMargin As Single
        Public Property Resolution As Integer = 72
        Public Property Rotate As Rotate
        Public Property Format As ImageFormat = ImageFormat.Png

        ''' <summary>ECL None takes the generator's usual level, M.</summary>
        Public Sub drawBarcode(path As String)
            QrDrawing.DrawToFile(CodeText, QRCoder.QRCodeGenerator.ECCLevel.M, Version, X, X,
                                 RectangleF.FromLTRB(LeftMargin, TopMargin, RightMargin, BottomMargin),
                                 Resolution, Format, path)
        End Sub
    End Class
End Namespace
