''' <summary>
''' Holds program-wide state shared with LoadSave and the forms: a QR-type DotNetBarcode instance,
''' print and drawing index counters, and layout values with their defaults. The defaults are 150
''' for QR width and height and zero for gaps, margins and text offsets. It also keeps the captured
''' working directory and font settings that default to 8-point regular.
''' </summary>
Module Module1
    Public bc1 As New DotNetBarcode(DotNetBarcode.Types.QRCode)

    Public printStartIndex As Integer
    Public printEndIndex As Integer
    Public printCntPage As Integer

    Public crntDir As String = My.Computer.FileSystem.CurrentDirectory
    Public mgnPicX As Integer = 0
    Public mgnPicY As Integer = 0
    Public QR_Width As Single = 150
    Public QR_Height As Single = 150
    Public QR_SendX As Single = 0
    Public QR_SendY As Single = 0
    Public PosTxtX As Integer = 0
    Public PosTxtY As Integer = 0

    Public px As Single
    Public py As Single
    Public SendText As Integer = 15

    Public StartIndex As Integer = 0
    Public EndIndex As Integer = 0
    Public cntDraw As Integer = 0

    Public flagAutoDraw As Boolean = True
    Public MyFont1 As New Font("ＭＳ ゴシック", 8, FontStyle.Regular)

    Public strFont As String = "ＭＳ ゴシック"
    Public strFontSize As Single = 8
    Public strFontStyle As FontStyle = FontStyle.Regular

End Module
