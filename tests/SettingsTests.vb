Imports System.IO
Imports WindowsApplication

''' <summary>The display and general settings panels. Each test leaves the cnf files and the
''' settings as the start left them.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the constructor snapshots both cnf files and
    ''' Dispose restores them.
    ''' </summary>
    Private ReadOnly cnf As String() = {"表示設定.ini", "一般設定.ini"}
    Private ReadOnly saved As Byte()()

    Public Sub New()
        saved = cnf.Select(Function(n) File.ReadAllBytes(Ini(n))).ToArray()
    End Sub

    Private Shared Function Ini(ByVal name As String) As String
        Return Path.Combine(crntDir, "cnf", name)
    End Function

    ''' <summary>
    ''' Rewriting the files alone is not enough: the globals are loaded again and MyFont1 is rebuilt
    ''' from the reloaded font name, size and style, so the next test starts from the same settings.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = 0 To cnf.Length - 1
            File.WriteAllBytes(Ini(cnf(i)), saved(i))
        Next
        Load_Config()
        Load_Ippan()
        MyFont1 = New Font(strFont, strFontSize, strFontStyle)
    End Sub

    <Fact>
    Public Sub EachRadioTakesItsBoundsFromTheGeneralSettingsAndItsValue()
        Dim f = Shown()
        f.btnOP1open.PerformClick()
        ' Each tuple holds a radio button, its minimum box, its maximum box and the global value
        ' the slider should show.
        Dim cases = {
            Tuple.Create(f.rdLargeXY, f.txtOP11, f.txtOP12, QR_Width),
            Tuple.Create(f.rdXsend, f.txtOP21, f.txtOP22, QR_SendX),
            Tuple.Create(f.rdYsend, f.txtOP31, f.txtOP32, QR_SendY),
            Tuple.Create(f.rdMGRL, f.txtOP41, f.txtOP42, CSng(mgnPicX)),
            Tuple.Create(f.rdMGUB, f.txtOP51, f.txtOP52, CSng(mgnPicY)),
            Tuple.Create(f.rdTxtX, f.txtOP61, f.txtOP62, CSng(PosTxtX)),
            Tuple.Create(f.rdTxtY, f.txtOP71, f.txtOP72, CSng(PosTxtY))}
        For i As Integer = 0 To cases.Length - 1
            Dim c = cases(i)
            c.Item2.Text = "0"
            ' A different maximum for each radio (200 + i) makes the test fail if a radio reads
            ' another radio's box.
            c.Item3.Text = CStr(200 + i)
            ' Unchecking first makes the click a change of state even if this radio was already
            ' selected.
            c.Item1.Checked = False
            c.Item1.PerformClick()
            Assert.Equal({0, 200 + i, CInt(c.Item4)}, {f.trOP.Minimum, f.trOP.Maximum, f.trOP.Value})
        Next
        ' The font-size slider keeps a fixed range of 7 to 100 rather than reading text boxes, and
        ' the label shows its value.
        f.rdFontSize.PerformClick()
        Assert.Equal({7, 100, CInt(MyFont1.Size)}, {f.trOP.Minimum, f.trOP.Maximum, f.trOP.Value})
        Assert.Equal("値：" & CInt(MyFont1.Size), f.lbSel.Text)
    End Sub

    <Fact>
    Public Sub SliderSetsTheChosenValueAndSaveWritesWhatLoadConfigReads()
        Dim f = Shown()
        f.btnOP1open.PerformClick()
        f.txtOP11.Text = "50"
        f.txtOP12.Text = "300"
        f.rdLargeXY.PerformClick()
        ' Setting Value raises no Scroll, so OnScroll is raised by hand. Both QR_Width and
        ' QR_Height follow the one slider.
        f.trOP.Value = 120
        Raise(f.trOP, "OnScroll", EventArgs.Empty)
        Assert.Equal({120.0F, 120.0F}, {QR_Width, QR_Height})
        f.rdFontSize.PerformClick()
        f.trOP.Value = 12
        Raise(f.trOP, "OnScroll", EventArgs.Empty)
        Assert.Equal(12.0F, MyFont1.Size)
        f.rdYsend.PerformClick()
        ' No scroll is raised for 25, yet QR_SendY reads back as 25, so the save takes the slider
        ' value of the selected radio.
        f.trOP.Value = 25
        f.btnOp1Save.PerformClick()
        ' The globals are zeroed first, so the values that come back can only come from the file.
        QR_Width = 0
        QR_SendY = 0
        Load_Config()
        Assert.Equal({120.0F, 25.0F}, {QR_Width, QR_SendY})
        f.btnOPClose.PerformClick()
        Assert.False(f.grpOPDraw.Visible)
    End Sub

    <Fact>
    Public Sub SaveWritesGeneralSettingsThatLoadIppanReadsBack()
        Dim f = Shown()
        f.btnOP2.PerformClick()
        f.chkOP1.Checked = False
        f.chkDrawTxt.Checked = False
        f.txtOP11.Text = "40"
        f.txtOP72.Text = "60"
        ' The font globals are set directly, without the dialog, so that Save writes them.
        strFont = "IPAGothic"
        strFontSize = 11
        strFontStyle = FontStyle.Bold Or FontStyle.Italic
        f.txtEnterLen.Text = "7"
        f.txtEnterFont.Text = "/"
        f.rdEnter2.Checked = True
        f.btnOP2Save.PerformClick()

        ' Every field gets a different value, so each assertion after Load_Ippan proves it was
        ' read from the file.
        f.chkOP1.Checked = True
        f.chkDrawTxt.Checked = True
        f.txtOP11.Text = ""
        f.txtOP72.Text = ""
        strFont = ""
        strFontSize = 0
        strFontStyle = FontStyle.Regular
        f.txtEnterLen.Text = ""
        f.txtEnterFont.Text = ""
        f.rdEnter1.Checked = True
        Load_Ippan()
        Assert.False(f.chkOP1.Checked Or f.chkDrawTxt.Checked)
        Assert.Equal({"40", "60", "7", "/"}, {f.txtOP11.Text, f.txtOP72.Text, f.txtEnterLen.Text, f.txtEnterFont.Text})
        Assert.Equal("IPAGothic", strFont)
        Assert.Equal(11.0F, strFontSize)
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, strFontStyle)
        Assert.True(f.rdEnter2.Checked)
        ' The slider minimum follows the txtOP11 value that was loaded.
        Assert.Equal(40, f.trOP.Minimum)
        f.btnOP2Close.PerformClick()
        Assert.False(f.grpOP2.Visible)
    End Sub

    ''' <summary>Picks size 12 in the font dialog and closes it with that button.</summary>
    Private Shared Sub PickSize12(ByVal button As String)
        WhenDialog(Sub(d)
                       ' The size list is found as the list box that holds an item "12".
                       Dim sizes = Find(Of ListBox)(d, Function(l) l.Items.Cast(Of Object)().Any(Function(x) x.ToString() = "12"))
                       sizes.SelectedItem = sizes.Items.Cast(Of Object)().First(Function(x) x.ToString() = "12")
                       Find(Of Button)(d, Function(b) b.Text = button).PerformClick()
                   End Sub)
    End Sub

    <Fact>
    Public Sub FontAcceptedInTheDialogBecomesTheCaptionFont()
        Dim f = Shown()
        ' Starting from size 8 makes any change visible.
        MyFont1 = New Font(strFont, 8, FontStyle.Regular)
        f.btnOP2.PerformClick()
        ' Cancel must leave the font at 8. OK then makes both MyFont1 and strFontSize 12.
        PickSize12("Cancel")
        f.btnFont.PerformClick()
        Assert.Equal(8.0F, MyFont1.Size)
        PickSize12("OK")
        f.btnFont.PerformClick()
        Assert.Equal(12.0F, MyFont1.Size)
        Assert.Equal(12.0F, strFontSize)
    End Sub

End Class
