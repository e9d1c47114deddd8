' Shared by the two barcode replacements in this folder: encodes a text as a QR code with the
' served QRCoder package and draws its modules (quiet zone included) into an image file.
Imports System.Drawing.Imaging
Imports QRCoder

Friend Module QrDrawing

    ''' <summary>The Left, Top, Right and Bottom of margin are the four margins, in pixels.</summary>
    Sub DrawToFile(text As String, level As QRCodeGenerator.ECCLevel, minimumVersion As Integer,
                   moduleWidth As Single, moduleHeight As Single, margin As RectangleF,
                   dpi As Integer, format As ImageFormat, path As String)
        Dim generator As New QRCodeGenerator
        Dim data As QRCodeData
        Try
            data = generator.CreateQrCode(text, level, requestedVersion:=minimumVersion)
        Catch ex As Exceptions.DataTooLongException
            ' The requested version is the smallest one; longer texts take the smallest that fits.
            data = generator.CreateQrCode(text, level)
        End Try
        Dim count = data.ModuleMatrix.Count
        Dim width = CInt(Math.Ceiling(margin.Left + count * moduleWidth + margin.Right))
        Dim height = CInt(Math.Ceiling(margin.Top + count * moduleHeight + margin.Bottom))
        Using picture As New Bitmap(width, height), canvas = Graphics.FromImage(picture)
            picture.SetResolution(dpi, dpi)
            canvas.Clear(Color.White)
            For row = 0 To count - 1
                For column = 0 To count - 1
                    If data.ModuleMatrix(row)(column) Then
                        canvas.FillRectangle(Brushes.Black, margin.Left + column * moduleWidth,
                                             margin.Top + row * moduleHeight, moduleWidth, moduleHeight)
                    End If
                Next
            Next
            picture.Save(path, format)
        End Using
    End Sub
End Module
