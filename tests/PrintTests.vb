Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.IO
Imports WindowsApplication

''' <summary>Printing goes to the default CUPS queue, a PDF printer writing each job under ~/PDF.</summary>
Public Class PrintTests

    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")

    ''' <summary>Opens the print panel, fills the paper list with a click and picks that paper.</summary>
    Private Shared Function WithPaper(ByVal name As String) As Main
        Dim f = Shown()
        f.btnPrintOpen.PerformClick()
        Raise(f.cmb_Psize, "OnClick", EventArgs.Empty)
        For i As Integer = 0 To f.cmb_Psize.Items.Count - 1
            If CType(f.cmb_Psize.Items(i), PaperSize).PaperName = name Then f.cmb_Psize.SelectedIndex = i
        Next
        Return f
    End Function

    ''' <summary>The texts of the QR codes on a PDF's page, in order of text.</summary>
    Private Shared Function Codes(ByVal pdf As String) As String()
        Dim png = Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(pdf))
        Process.Start("pdftoppm", "-r 200 -singlefile -png """ & pdf & """ """ & png & """").WaitForExit()
        Return New ZXing.BarcodeReader().DecodeMultiple(New Bitmap(png & ".png")).Select(Function(r) r.Text).OrderBy(Function(t) t).ToArray()
    End Function

    Private Shared Function PdfInfo(ByVal pdf As String) As String
        Dim p = Process.Start(New ProcessStartInfo("pdfinfo", """" & pdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return p.StandardOutput.ReadToEnd()
    End Function

    <Fact>
    Public Sub PaperListHoldsThePrintersSizes()
        Dim f = WithPaper("A5")
        Dim names = f.cmb_Psize.Items.Cast(Of PaperSize)().Select(Function(p) p.PaperName).ToList()
        Dim printer = New PrinterSettings().PaperSizes.Cast(Of PaperSize)().Select(Function(p) p.PaperName).ToList()
        Assert.Equal(printer, names)
        Assert.Equal("A5", f.cmb_Psize.Text)
    End Sub

    <Fact>
    Public Sub PrintGivesOneJobAPageHoldingThoseEntriesCodes()
        ' On this envelope 2 columns of 5 codes fit, so 11 entries take two pages. Captions are
        ' off: under Mono they land on the codes below (see the README).
        Dim f = WithPaper("Envelope Monarch")
        f.listQR.Items.Clear()
        Dim entries = Enumerable.Range(1, 11).Select(Function(i) "部品" & i).ToArray()
        f.listQR.Items.AddRange(entries)
        Picture(f)
        Dim perScreen = cntDraw
        Directory.CreateDirectory(PdfDir)
        Dim before = Directory.GetFiles(PdfDir, "*.pdf")
        f.chkDrawTxt.Checked = False
        Try
            f.btnPrint.PerformClick()
        Finally
            f.chkDrawTxt.Checked = True
        End Try

        Dim jobs As String() = {}
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do While jobs.Length < 2 AndAlso DateTime.Now < deadline
            Threading.Thread.Sleep(500)
            jobs = Directory.GetFiles(PdfDir, "*.pdf").Except(before).OrderBy(Function(p) File.GetLastWriteTime(p)).ToArray()
        Loop
        Threading.Thread.Sleep(1000)
        Assert.Equal(2, jobs.Length)
        ' The page box shows the last page printed; the screen keeps its own page size.
        Assert.Equal("2/2", f.txtPage.Text)
        Assert.False(f.btnNextQR.Enabled)
        Assert.Equal(perScreen, cntDraw)

        ' 387 x 750 hundredths of an inch are 278 x 540 points.
        Assert.All(jobs, Sub(j) Assert.Contains("278 x 540 pts", PdfInfo(j)))
        Assert.Equal(entries.Take(10).OrderBy(Function(t) t), Codes(jobs(0)))
        Assert.Equal({"部品11"}, Codes(jobs(1)))
    End Sub

    <Fact>
    Public Sub PreviewRunsThePageHandler()
        Dim f = WithPaper("A5")
        f.listQR.Items.Clear()
        f.listQR.Items.Add("preview")
        printEndIndex = -1
        ' The preview draws its pages from its own message loop; the dialog closes once it has.
        WhenDialog(Sub(d)
                       Dim deadline = DateTime.Now.AddSeconds(10)
                       Do While printEndIndex = -1 AndAlso DateTime.Now < deadline
                           Application.DoEvents()
                       Loop
                       d.Close()
                   End Sub)
        f.btnPreview.PerformClick()
        Assert.Equal(20, printEndIndex)
    End Sub

    <Fact>
    Public Sub SavedMarginsAreReadBackByLoadPrint()
        Dim f = Shown()
        Dim ini = crntDir & "\cnf\印刷設定.ini"
        Dim saved = File.ReadAllBytes(ini.Replace("\", "/"))
        Try
            f.btnPrintOpen.PerformClick()
            f.txt_PRN_ML.Text = "70"
            f.txt_PRN_MB.Text = "40"
            f.btnPrinSave.PerformClick()
            f.txt_PRN_ML.Text = "0"
            f.txt_PRN_MB.Text = "0"
            Load_Print()
            Assert.Equal("70", f.txt_PRN_ML.Text)
            Assert.Equal("40", f.txt_PRN_MB.Text)
        Finally
            File.WriteAllBytes(ini.Replace("\", "/"), saved)
        End Try
    End Sub

End Class
