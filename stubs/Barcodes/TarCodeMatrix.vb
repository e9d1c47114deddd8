' Replacement for TarCode.Barcode.Control, which no registry serves: only the members that
' registration calls. drawToFile writes a real, scannable QR code of Valid_Data (see QrDrawing).
Imports System.Drawing.Imaging

Namespace TarCode.Barcode.Control

    Public Enum MatrixBarcode
        QR_Code
    End Enum

    Public Class Matrix
        Public Property BarcodeType As MatrixBarcode
        Public Property Valid_Data As String
        ''' <summary>Module width, in pixels.</summary>
        Public Property Width_X As Single
        ''' <summary>Module width divided by module height.</summary>
        Public Property WtoH_Ratio As Single = 1

        Public Sub drawToFile(path As String)
            QrDrawing.DrawToFile(Valid_Data, QRCoder.QRCodeGenerator.ECCLevel.M, 1, Width_X, Width_X / WtoH_Ratio,
                                 RectangleF.Empty, 96, ImageFormat.Png, path)
        End Sub
    End Class
End Namespace
