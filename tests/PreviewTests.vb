Imports WindowsApplication

''' <summary>The preview on picQR: layout, captions and paging.</summary>
Public Class PreviewTests

    ''' <summary>
    ''' Codes sit on a grid from the margin: column c starts c times (QR_Width + QR_SendX) right of
    ''' mgnPicX, and row r starts r times (QR_Height + QR_SendY) below mgnPicY.
    ''' </summary>
    Private Shared Function Cell(ByVal column As Integer, ByVal row As Integer) As Rectangle
        Return New Rectangle(mgnPicX + column * (QR_Width + QR_SendX), mgnPicY + row * (QR_Height + QR_SendY), QR_Width, QR_Height)
    End Function

    <Fact>
    Public Sub CodesFillEachColumnTopToBottom()
        Dim f = Shown()
        Fill(f, "first", "second")
        Dim shot = Picture(f)
        Assert.Equal("first", Decode(shot, Cell(0, 0)))
        Assert.Equal("second", Decode(shot, Cell(0, 1)))
        Assert.Null(Decode(shot, Cell(1, 0)))
    End Sub

    ''' <summary>True when the caption band under the first code shows just these lines.</summary>
    Private Shared Function CaptionShows(ByVal f As Main, ByVal ParamArray lines As String()) As Boolean
        ' The band runs the full width, from the bottom of the first code down the row gap plus 40
        ' pixels.
        Dim band As New Rectangle(0, mgnPicY + QR_Height, f.picQR.Width, QR_SendY + 40)
        Dim expected As New Bitmap(f.picQR.Width, f.picQR.Height)
        Using g = Graphics.FromImage(expected)
            g.Clear(Color.White)
            For m As Integer = 0 To lines.Length - 1
                ' Line m is drawn (font size + 2) pixels below line m-1, at the caption offset
                ' under the code.
                g.DrawString(lines(m), MyFont1, Brushes.Black, mgnPicX + PosTxtX, mgnPicY + QR_Height + PosTxtY + m * (MyFont1.Size + 2))
            Next
        End Using
        Dim shot = Picture(f)
        For y As Integer = band.Top To band.Bottom - 1
            For x As Integer = band.Left To band.Right - 1
                ' Every pixel in the band must match; one difference fails the comparison.
                If shot.GetPixel(x, y) <> expected.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub CaptionsWrapByLengthOrBySeparator()
        Dim f = Shown()
        f.chkDrawTxt.Checked = True
        f.chkOP4.Checked = True
        ' Wrapping by length at 10 splits the 23 characters into 10, 10 and 3.
        f.rdEnter1.Checked = True
        f.txtEnterLen.Text = "10"
        Fill(f, "abcdefghijklmnopqrstuvw")
        Assert.True(CaptionShows(f, "abcdefghij", "klmnopqrst", "uvw"))
        ' rdEnter2 splits at the separator text instead.
        f.rdEnter2.Checked = True
        f.txtEnterFont.Text = "/"
        Fill(f, "ab/cd/ef")
        Assert.True(CaptionShows(f, "ab", "cd", "ef"))
        ' With chkOP4 off, the caption is drawn on one line, separator included.
        f.chkOP4.Checked = False
        Assert.True(CaptionShows(f, "ab/cd/ef"))
        ' Puts the wrap settings back for later tests on the shared form.
        f.txtEnterFont.Text = ","
        f.rdEnter1.Checked = True
        f.chkOP4.Checked = True
    End Sub

    <Fact>
    Public Sub PagesTurnWithTheButtonsAndRedrawReturnsToTheFirst()
        Dim f = Shown()
        Fill(f, "x")
        ' Drawing once sets cntDraw to the number of codes per page.
        Picture(f)
        Dim perPage = cntDraw
        ' 2 × perPage + 1 entries make three pages, and the last page holds a single entry.
        Fill(f, Enumerable.Range(0, 2 * perPage + 1).Select(Function(i) "item" & i).ToArray())
        ' Button1 redraws from page 1, so the back button starts disabled.
        f.Button1.PerformClick()
        Assert.Equal("1/3", f.txtPage.Text)
        Assert.False(f.btnRetQR.Enabled)
        f.btnNextQR.PerformClick()
        Assert.Equal("2/3", f.txtPage.Text)
        ' Page 2 starts at the zero-based entry perPage.
        Assert.Equal("item" & perPage, Decode(Picture(f), Cell(0, 0)))
        f.btnNextQR.PerformClick()
        Assert.Equal("3/3", f.txtPage.Text)
        Assert.False(f.btnNextQR.Enabled)
        f.btnRetQR.PerformClick()
        Assert.Equal("2/3", f.txtPage.Text)
        Assert.True(f.btnNextQR.Enabled And f.btnRetQR.Enabled)
        f.Button1.PerformClick()
        Assert.Equal("1/3", f.txtPage.Text)
    End Sub

End Class
