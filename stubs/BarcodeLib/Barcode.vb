' Stand-in for BarcodeLib (the Barcode class and its TYPE enum; not served here): encodes with
' ZXing.Net and draws the bars into a System.Drawing image.
Imports ZXing
Imports ZXing.Common

Public Enum TYPE
    CODE128
End Enum

Public Class Barcode
    ''' <summary>Encodes the data as the given symbology into an image of the given size.</summary>
    Public Function Encode(ByVal iType As TYPE, ByVal StringToEncode As String, ByVal Width As Integer, ByVal Height As Integer) As Image
        Dim format As BarcodeFormat
        Select Case iType
            Case TYPE.CODE128
                format = BarcodeFormat.CODE_128
            Case Else
                Throw New NotSupportedException(iType.ToString())
        End Select
        Dim writer As New MultiFormatWriter()
        Dim hints As New Dictionary(Of EncodeHintType, Object)
        hints(EncodeHintType.MARGIN) = 0
        Dim matrix As BitMatrix = writer.encode(StringToEncode, format, Width, Height, hints)
        Dim bmp As New Bitmap(matrix.Width, matrix.Height)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
        End Using
        ' One-dimensional code: every row is the same, so draw each dark column as a bar.
        Using g As Graphics = Graphics.FromImage(bmp)
            For x As Integer = 0 To matrix.Width - 1
                If matrix(x, 0) Then g.FillRectangle(Brushes.Black, x, 0, 1, matrix.Height)
            Next
        End Using
        Return bmp
    End Function
End Class
