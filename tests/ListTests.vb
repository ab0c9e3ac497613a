Imports System.IO
Imports WindowsApplication

''' <summary>The list jobs: add, delete, clear, field edit, quick edit, save and load.</summary>
Public Class ListTests

    ''' <summary>
    ''' Shown returns the thread's one default Main, so the list and the check boxes carry over from
    ''' earlier tests; each test sets what it relies on.
    ''' </summary>
    <Fact>
    Public Sub AddPutsNewEntriesAtTheTopAndCountsThem()
        Dim f = Shown()
        ' Fill with no entries only empties the list, so the count starts from zero.
        Fill(f)
        ' With chkOP2 checked, each new entry goes in at the top, so adding "a" then "b" gives b,
        ' a. With it unchecked, "c" is appended at the end.
        f.chkOP2.Checked = True
        f.txtQR.Text = "a"
        f.btnAdd.PerformClick()
        f.txtQR.Text = "b"
        f.btnAdd.PerformClick()
        Assert.Equal({"b", "a"}, Entries(f))
        Assert.Equal("件数：2件", f.lbQRcount.Text)
        f.chkOP2.Checked = False
        f.txtQR.Text = "c"
        f.btnAdd.PerformClick()
        Assert.Equal({"b", "a", "c"}, Entries(f))
    End Sub

    <Fact>
    Public Sub AddIgnoresEmptyTextAndDropsDuplicatesOnlyWhileBlocked()
        Dim f = Shown()
        Fill(f, "a")
        ' Empty text adds nothing, whatever the options are.
        f.chkOP2.Checked = False
        f.txtQR.Text = ""
        f.btnAdd.PerformClick()
        Assert.Equal({"a"}, Entries(f))
        ' chkOP1 blocks duplicates: "a" is already listed, so nothing is added, but the text box
        ' is still emptied.
        f.chkOP1.Checked = True
        f.txtQR.Text = "a"
        f.btnAdd.PerformClick()
        Assert.Equal({"a"}, Entries(f))
        Assert.Equal("", f.txtQR.Text)
        ' Once chkOP1 is unchecked, the same text is added a second time.
        f.chkOP1.Checked = False
        f.txtQR.Text = "a"
        f.btnAdd.PerformClick()
        Assert.Equal({"a", "a"}, Entries(f))
    End Sub

    <Fact>
    Public Sub DeleteSelectsTheEntryThatMovesUpAndNoneAfterTheLast()
        Dim f = Shown()
        Fill(f, "a", "b", "c")
        ' Deleting index 1 of a, b, c leaves a, c and keeps index 1 selected, which now holds "c".
        ' Deleting that last entry leaves no selection (-1).
        f.listQR.SelectedIndex = 1
        f.btnDel.PerformClick()
        Assert.Equal({"a", "c"}, Entries(f))
        Assert.Equal(1, f.listQR.SelectedIndex)
        f.btnDel.PerformClick()
        Assert.Equal({"a"}, Entries(f))
        Assert.Equal(-1, f.listQR.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheListOnlyOnYes()
        Dim f = Shown()
        Fill(f, "a", "b")
        ' The confirmation is modal and PerformClick returns only after it closes, so the reply
        ' must be armed before the click.
        Answer("No")
        f.btnCls.PerformClick()
        Assert.Equal({"a", "b"}, Entries(f))
        Answer("Yes")
        f.btnCls.PerformClick()
        Assert.Empty(Entries(f))
        Assert.Equal("件数：0件", f.lbQRcount.Text)
    End Sub

    <Fact>
    Public Sub FieldEditReplacesAFieldInOneEntryOrInAll()
        Dim f = Shown()
        Fill(f, "a,b,c", "d,e,f")
        f.listQR.SelectedIndex = 0
        ' Opening the field editor splits the selected entry at its commas into listRivision.
        Raise(f.btnRiv, "OnClick", EventArgs.Empty)
        Assert.True(f.grpRivision.Visible)
        Assert.Equal({"a", "b", "c"}, f.listRivision.Items.Cast(Of String)())
        f.listRivision.SelectedIndex = 1
        Assert.Equal("b", f.txtRivision1.Text)
        f.txtRivision1.Text = "B"
        ' btnRivPart changes only the field list; listQR keeps "a,b,c" until btnRivision1.
        f.btnRivPart.PerformClick()
        Assert.Equal({"a", "B", "c"}, f.listRivision.Items.Cast(Of String)())
        ' The temporary Paint handler proves that applying the edit redraws the preview. It is
        ' removed afterwards so it does not stay on the shared form.
        Dim repainted As Boolean = False
        Dim onPaint As PaintEventHandler = Sub() repainted = True
        AddHandler f.picQR.Paint, onPaint
        f.btnRivision1.PerformClick()
        RemoveHandler f.picQR.Paint, onPaint
        Assert.Equal({"a,B,c", "d,e,f"}, Entries(f))
        Assert.True(repainted)
        ' Field 1 now reads "B", and btnRivision2 writes it into field 1 of every entry, so "e"
        ' becomes "B".
        f.listRivision.SelectedIndex = 1
        f.btnRivision2.PerformClick()
        Assert.Equal({"a,B,c", "d,B,f"}, Entries(f))
        f.btnRivEnd.PerformClick()
        Assert.False(f.grpRivision.Visible)
    End Sub

    <Fact>
    Public Sub FieldEditOfAllStopsWithAnErrorAtAnEntryWithTooFewFields()
        Dim f = Shown()
        ' "c" has only one field, so field index 1 does not exist in that entry.
        Fill(f, "a,b", "c", "d,e")
        f.listQR.SelectedIndex = 0
        Raise(f.btnRiv, "OnClick", EventArgs.Empty)
        f.listRivision.SelectedIndex = 1
        Dim message As String = Nothing
        ' The dialog handler is armed before the click; it records the dialog's title and presses
        ' OK so the test can go on.
        WhenDialog(Sub(d)
                       message = d.Text
                       Find(Of Button)(d, Function(b) b.Text = "OK").PerformClick()
                   End Sub)
        f.btnRivision2.PerformClick()
        Assert.Equal("エラー", message)
        ' The entries read as before, and "d,e", which comes after the short entry, is untouched.
        Assert.Equal({"a,b", "c", "d,e"}, Entries(f))
        ' Closing the editor hides the group again on the shared form.
        f.btnRivEnd.PerformClick()
    End Sub

    <Fact>
    Public Sub QuickEditFollowsTheSelectionAndOverwritesOrInserts()
        Dim f = Shown()
        Fill(f, "a", "b")
        f.btnRivsion.PerformClick()
        Assert.True(f.grpRiv.Visible)
        ' In quick edit, selecting an entry in listQR copies its text into txtRiv.
        f.listQR.SelectedIndex = 1
        Assert.Equal("b", f.txtRiv.Text)
        f.txtRiv.Text = "B"
        f.btn_RivEn.PerformClick()
        Assert.Equal({"a", "B"}, Entries(f))
        f.listQR.SelectedIndex = 0
        f.txtRiv.Text = "x"
        ' btn_RivIn inserts above the selected entry: with index 0 selected, "x" becomes the first
        ' of three entries.
        f.btn_RivIn.PerformClick()
        Assert.Equal({"x", "a", "B"}, Entries(f))
        Assert.Equal("件数：3件", f.lbQRcount.Text)
        f.btn_RivCl.PerformClick()
        Assert.False(f.grpRiv.Visible)
    End Sub

    <Fact>
    Public Sub SavedListLoadsBackWithoutBlankLinesClearingOnYesAppendingOnNo()
        Dim f = Shown()
        ' A new GUID name keeps runs from meeting an old file.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Fill(f, "品番1,ねじ", "b")
        f.SaveFileDialog1.FileName = file
        Answer("Save")
        f.btnDataSave.PerformClick()
        Assert.Equal("ファイル名：" & Path.GetFileName(file), f.lbFileName.Text)
        ' A blank line and "c" are added by hand, so loading has to skip blank lines.
        IO.File.AppendAllText(file, vbNewLine & "c" & vbNewLine)

        ' "x" in the list shows whether the load cleared the list or appended to it.
        Fill(f, "x")
        f.OpenFileDialog1.FileName = file
        ' "Yes" answers the clear prompt. Before clicking it, it arms "Open" for the file dialog
        ' that follows.
        Answer("Yes", Sub() Answer("Open"))
        f.btnDataLoad.PerformClick()
        Assert.Equal({"品番1,ねじ", "b", "c"}, Entries(f))
        ' "No" keeps the three loaded entries and appends the same three again, giving six.
        Answer("No", Sub() Answer("Open"))
        f.btnDataLoad.PerformClick()
        Assert.Equal({"品番1,ねじ", "b", "c", "品番1,ねじ", "b", "c"}, Entries(f))
    End Sub

End Class
