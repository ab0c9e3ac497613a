' Replacement for the outside DotNetBarcode library, which no package registry serves.
' It holds only the members that the program calls; ZXing.Net does the QR encoding.
Imports System.Collections.Generic
Imports System.Drawing
Imports ZXing
Imports ZXing.QrCode

Public Class DotNetBarcode

    Public Enum Types
        QRCode
    End Enum

    ''' <summary>QRCode is the only type, so it needs no keeping.</summary>
    Public Sub New(ByVal type As Types)
    End Sub

    ''' <summary>
    ''' Encodes text as a QR code (UTF-8, with its quiet zone) and draws it filling the rectangle
    ''' x, y, width, height on g.
    ''' </summary>
    Public Sub WriteBar(ByVal text As String, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal g As Graphics)
        Dim hints As New Dictionary(Of EncodeHintType, Object)
        hints(EncodeHintType.CHARACTER_SET) = "UTF-8"
        Dim matrix As Common.BitMatrix = New QRCodeWriter().encode(text, BarcodeFormat.QR_CODE, 0, 0, hints)
        Dim cellW As Single = width / matrix.Width
        Dim cellH As Single = height / matrix.Height
        g.FillRectangle(Brushes.White, x, y, width, height)
        For row As Integer = 0 To matrix.Height - 1
            For col As Integer = 0 To matrix.Width - 1
                If matrix(col, row) Then g.FillRectangle(Brushes.Black, x + col * cellW, y + row * cellH, cellW, cellH)
            Next
        Next
    End Sub

End Class
