' Keeps a list of text entries typed one at a time, lets the user edit an entry either whole or as
' comma-separated fields, and draws the entries as a paged grid of cells on picQR, with optional
' caption text under each cell. StartIndex, EndIndex and cntDraw hold the paging state that
' picQR_Paint and the page buttons share. Any change to the layout or to the list sets StartIndex
' back to 0, so the next paint starts on the first page. One track bar edits whichever layout
' setting the checked radio button picks, and the new value applies to the next repaint.
Option Strict Off
Option Explicit On

Public Class Main

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form fills the primary screen's working area (the screen minus the taskbar),
        ' anchored at the top-left corner.
        Dim workingRectangle As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Location = New Point(0, 0)
        Me.Size = New Size(workingRectangle.Width, workingRectangle.Height)
        Split1.SplitterDistance = 80
		Split2.SplitterDistance = 230
		lbSel.Text = "値："
		lbFileName.Text = "ファイル名：なし"
        OBJLocation()
		' MyFont1 is built only after the three loader calls, from strFont, strFontSize and
		' strFontStyle.
		Call Load_Config()
		Call Load_Print()
		Call Load_Ippan()
		MyFont1 = New Font(strFont, strFontSize, strFontStyle)

	End Sub


	Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' The number of cells per page depends on picQR's size, so a resize sends paging back to
		' page one.
		StartIndex = 0
		EndIndex = 0
		OBJLocation()
	End Sub

	''' <summary>
	''' Lays out the child controls from the current splitter panel sizes; it must run again
	''' whenever those sizes change.
	''' </summary>
	Private Sub OBJLocation()
		txtQR.Top = 90
		txtQR.Left = 5
		listQR.Left = 5
		listQR.Top = txtQR.Top + txtQR.Height + 5
		listQR.Height = Split2.Panel1.Height - listQR.Top - 10
		txtQR.Width = Split2.Panel1.Width - 10
		listQR.Width = Split2.Panel1.Width - 10
		picQR.Dock = DockStyle.Fill
        grpRivision.Top = 5
		grpRivision.Left = 5
		grpRivision.Width = picQR.Width - 20
		grpRivision.Height = picQR.Height - 20
		txtRivision1.Width = grpRivision.Width - txtRivision1.Left - 10
		listRivision.Width = grpRivision.Width - 10
		listRivision.Height = grpRivision.Height - listRivision.Top - 10

        grpRiv.Top = 5
        grpRiv.Left = 5
		grpRiv.Width = picQR.Width - 20
		grpRiv.Height = 95
		txtRiv.Width = grpRiv.Width - txtRiv.Left - 10

		grpOPDraw.Location = New Point(0, 80)
		grpOPDraw.Width = Split1.Panel1.Width - 5
		trOP.Width = grpOPDraw.Width - trOP.Left - 10
		grp_Prin.Size = New Size(290, 180)
		' grp_Prin and grpOP2 are fixed-size panels pinned to picQR's top-right corner.
		grp_Prin.Location = New Point(picQR.Width - grp_Prin.Width, 5)

		grpOP2.Size = New Size(470, 300)
		grpOP2.Location = New Point(picQR.Width - grpOP2.Width, 5)

	End Sub

	Private Sub Split2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Split2.SplitterMoved, Split1.SplitterMoved
		StartIndex = 0
		EndIndex = 0
		OBJLocation()
	End Sub


	''' <summary>
	''' A single handler for several buttons and for listQR selection; the sender decides the
	''' action, and each path ends by refreshing the count and maybe the drawing.
	''' </summary>
	Private Sub btnSel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRiv.Click, btnDel.Click, btnAdd.Click, listQR.SelectedIndexChanged, btnCls.Click, btnRivsion.Click
		If sender Is btnAdd Then
			QRAdd()
		ElseIf sender Is btnDel Then
			If listQR.SelectedIndex < 0 Then Exit Sub
			Dim idx As Integer
			idx = listQR.SelectedIndex
			' The index is saved first so that the item now at that position, the one after the
			' deleted item, can be selected. If the last item was deleted, idx equals the new
			' count and nothing is selected.
			listQR.Items.RemoveAt(listQR.SelectedIndex)
			If idx = listQR.Items.Count Then Exit Sub
			listQR.SetSelected(idx, True)
		ElseIf sender Is btnRiv Then
			If listQR.SelectedIndex < 0 Then Exit Sub
			grpRivision.Visible = True
			Rivision_Step1()
		ElseIf sender Is listQR Then
			' listQR.SelectedIndexChanged is also handled by btn_RivEn_Click; here it only reloads
			' the field list while the field editor is open.
			If grpRivision.Visible = True Then
				Rivision_Step1()
			End If
		ElseIf sender Is btnCls Then
			If MessageBox.Show("リストをクリアしますか？", "確認", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
				listQR.Items.Clear()
				txtQR.Select()
			End If
        ElseIf sender Is btnRivsion Then
            grpRiv.Visible = True
        End If
        Call CountQR_Draw()
    End Sub

    ''' <summary>
    ''' Updates the count label. With flagAutoDraw set, it also resets paging to page one, but it
    ''' only repaints when chkOP3 is checked.
    ''' </summary>
    Private Sub CountQR_Draw()
        lbQRcount.Text = "件数：" & listQR.Items.Count & "件"
        If flagAutoDraw Then
            StartIndex = 0
            EndIndex = 0
            If chkOP3.Checked = True Then picQR.Refresh()
        End If
    End Sub

    Private Sub txtQR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQR.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Call QRAdd()
        End If
    End Sub
    Private Sub QRAdd()
        '登録は１件づつ
        If txtQR.Text = "" Then Exit Sub
        Dim stTXT As String

        ' With chkOP1 checked, a duplicate entry is dropped and the input box is cleared, so
        ' nothing is added.
        If chkOP1.Checked = True Then
            For Each stTXT In listQR.Items
                If stTXT = txtQR.Text Then
                    txtQR.Text = ""
                    Exit Sub
                End If
            Next
        End If
        ' chkOP2 puts new entries at the top of the list instead of the bottom.
        If chkOP2.Checked = True Then
            listQR.Items.Insert(0, txtQR.Text)
        Else
            listQR.Items.Add(txtQR.Text)
        End If
        txtQR.Text = ""
        Call CountQR_Draw()
    End Sub

    ''' <summary>
    ''' Whole-entry editor: replace the selected entry, or insert txtRiv's text before it. Selecting
    ''' an entry copies it into txtRiv.
    ''' </summary>
    Private Sub btn_RivEn_Click(sender As System.Object, e As System.EventArgs) Handles btn_RivEn.Click, btn_RivCl.Click, btn_RivIn.Click, listQR.SelectedIndexChanged

        If sender Is btn_RivEn Then
            If listQR.SelectedIndex < 0 Then Exit Sub
            listQR.Items(listQR.SelectedIndex) = txtRiv.Text
            Call CountQR_Draw()
        ElseIf sender Is btn_RivIn Then
            If listQR.SelectedIndex < 0 Then Exit Sub
            ' The inserted text takes the selected index and pushes the selected entry down one
            ' place.
            listQR.Items.Insert(listQR.SelectedIndex, txtRiv.Text)
            Call CountQR_Draw()
        ElseIf sender Is btn_RivCl Then
            grpRiv.Visible = False
        ElseIf sender Is listQR Then
            txtRiv.Text = listQR.SelectedItem
        End If

    End Sub

    ''' <summary>
    ''' Field editor: listRivision holds the comma-separated fields of the selected listQR entry,
    ''' filled by Rivision_Step1.
    ''' </summary>
    Private Sub btnRivEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRivEnd.Click, listRivision.SelectedIndexChanged, btnRivision1.Click, btnRivision2.Click, btnRivPart.Click
        If sender Is btnRivEnd Then
            grpRivision.Visible = False

        ElseIf sender Is listRivision Then
            txtRivision1.Text = ""
            txtRivision1.Text = listRivision.SelectedItem

        ElseIf sender Is btnRivPart Then
            '選択された部分を修正
            If listRivision.SelectedIndex < 0 Then Exit Sub
            ' Changes only the field list. Nothing reaches listQR until btnRivision1 or
            ' btnRivision2 is pressed.
            listRivision.Items(listRivision.SelectedIndex) = txtRivision1.Text

        ElseIf sender Is btnRivision1 Then
            If listQR.SelectedIndex < 0 Then Exit Sub
            Dim stTXT As String
            Dim sItem As String
            sItem = ""
            ' Joins the fields back with commas; TrimEnd removes the comma after the last field.
            For Each stTXT In listRivision.Items
                sItem = sItem & stTXT & ","
            Next
            sItem = sItem.TrimEnd(",")
            listQR.Items(listQR.SelectedIndex) = sItem
            Call CountQR_Draw()

        ElseIf sender Is btnRivision2 Then
            If listRivision.SelectedIndex < 0 Then Exit Sub
            Dim stTXT As String
            stTXT = listRivision.Items.Item(listRivision.SelectedIndex)
            Dim idx As Integer
            idx = listRivision.SelectedIndex
            Dim i As Integer, k As Integer, sItem As String, sBuff() As String
            Try
                For i = 0 To listQR.Items.Count - 1
                    sItem = ""
                    sBuff = Split(listQR.Items(i), ",")
                    ' An entry with fewer fields than idx+1 throws here. The message box reports
                    ' it, and entries before that one keep their change.
                    sBuff(idx) = stTXT
                    For k = 0 To UBound(sBuff)
                        sItem = sItem & sBuff(k) & ","
                    Next
                    sItem = sItem.TrimEnd(",")
                    ' The rebuilt string is inserted at i, and the old entry, now at i+1, is
                    ' removed, so the entry is replaced where it was.
                    listQR.Items.Insert(i, sItem)
                    listQR.Items.RemoveAt(i + 1)
                Next
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
            Call CountQR_Draw()

        End If

    End Sub

    ''' <summary>
    ''' Splits the selected entry on commas, one field per list row; for example "A,B,C" gives three
    ''' rows.
    ''' </summary>
    Private Sub Rivision_Step1()
        listRivision.Items.Clear()
        Dim stBuff() As String
        stBuff = Split(listQR.SelectedItem, ",")
        Dim stTXT As String
        For Each stTXT In stBuff
            listRivision.Items.Add(stTXT)
        Next
    End Sub

    Private Sub picQR_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picQR.Paint

        ' Nothing is drawn when the list is empty or when StartIndex has moved past the last
        ' entry.
        If listQR.Items.Count = 0 Then Exit Sub
        If StartIndex >= listQR.Items.Count Then Exit Sub

        Dim i As Integer, k As Integer, m As Integer
        Dim TopPosi As Integer, LeftPosi As Integer, PageCount As Integer
        Dim FreeWidth As Single, FreeHeight As Single

        LeftPosi = 0
        TopPosi = 0
        '横幅+横間隔割る(横幅+横間隔)
        FreeWidth = (picQR.Width - (mgnPicX * 2)) + QR_SendX
        FreeHeight = (picQR.Height - (mgnPicY * 2)) + QR_SendY
        Dim cntX As Integer, cntY As Integer
        cntX = Int(FreeWidth / (QR_Width + QR_SendX))
        cntY = Int(FreeHeight / (QR_Height + QR_SendY))
        If cntX < 1 Or cntY < 1 Then Exit Sub

        ' The page count comes from the whole list; EndIndex marks one past the last slot on this
        ' page.
        PageCount = Math.Ceiling(listQR.Items.Count / (cntX * cntY))
        cntDraw = cntX * cntY
        EndIndex = StartIndex + cntDraw

        For i = StartIndex To EndIndex - 1
            If i = listQR.Items.Count Then Exit For
            ' Cells fill column by column: row = offset Mod cntY, column = Int(offset / cntY).
            ' With cntY 4, offset 5 lands in row 1, column 1.
            TopPosi = ((i - StartIndex) Mod cntY) * QR_Height + mgnPicY + ((i - StartIndex) Mod cntY) * QR_SendY
            LeftPosi = Int((i - StartIndex) / cntY) * QR_Width + mgnPicX + Int((i - StartIndex) / cntY) * QR_SendX
            ' Each entry's text goes to bc1.WriteBar together with its cell's left, top, width,
            ' height and the paint Graphics.
            bc1.WriteBar(listQR.Items(i), LeftPosi, TopPosi, QR_Width, QR_Height, e.Graphics)
        Next

        If chkDrawTxt.Checked = True Then

            For i = StartIndex To EndIndex - 1
                If i = listQR.Items.Count Then Exit For
                ' Captions use the same cell positions as the first loop and are drawn below each
                ' cell, offset by PosTxtX and PosTxtY.
                TopPosi = ((i - StartIndex) Mod cntY) * QR_Height + mgnPicY + ((i - StartIndex) Mod cntY) * QR_SendY
                LeftPosi = Int((i - StartIndex) / cntY) * QR_Width + mgnPicX + Int((i - StartIndex) / cntY) * QR_SendX
                If chkOP4.Checked Then
                    '折り返し仕様で表示
                    SendText = MyFont1.Size + 2
                    If rdEnter1.Checked Then
                        Dim sBuff As String, sOut As String, ctrLoop As Integer, cntSt As Integer, modPoint As Integer
                        sBuff = ""
                        sOut = ""
                        ctrLoop = 0
                        cntSt = 0
                        modPoint = 0
                        sBuff = listQR.Items(i)
                        k = Int(txtEnterLen.Text)
                        ' Fixed-length wrapping: k characters per line. A 10-character entry with
                        ' k 4 gives ctrLoop 3 and modPoint 2, so the lines are characters 0-3, 4-7
                        ' and 8-9. An 8-character entry gives modPoint 0, so its last line is a
                        ' full k characters. An empty entry draws no lines.
                        ctrLoop = Math.Ceiling(Len(sBuff) / k)
                        modPoint = Len(sBuff) Mod k
                        For m = 0 To ctrLoop - 1
                            If m = ctrLoop - 1 Then
                                If modPoint = 0 Then
                                    sOut = sBuff.Substring(cntSt, k)
                                Else
                                    sOut = sBuff.Substring(cntSt, modPoint)
                                End If
                            Else
                                sOut = sBuff.Substring(cntSt, k)
                            End If
                            e.Graphics.DrawString(sOut, MyFont1, Brushes.Black, LeftPosi + PosTxtX, TopPosi + QR_Height + PosTxtY + m * SendText)
                            cntSt = cntSt + k
                        Next
                    ElseIf rdEnter2.Checked Then
                        Dim stBuff() As String, stTemp As String
                        stTemp = ""
                        ' Delimiter wrapping: the entry is split on the text in txtEnterFont, and
                        ' each piece goes on its own line.
                        stBuff = Split(listQR.Items(i), txtEnterFont.Text)
                        For k = 0 To UBound(stBuff)
                            stTemp = stBuff(k)
                            e.Graphics.DrawString(stTemp, MyFont1, Brushes.Black, LeftPosi + PosTxtX, TopPosi + QR_Height + PosTxtY + k * SendText)
                        Next
                    End If
                Else
                    e.Graphics.DrawString(listQR.Items(i), MyFont1, Brushes.Black, LeftPosi + PosTxtX, TopPosi + QR_Height + PosTxtY)
                End If
            Next

        End If

        ' The page number is EndIndex / cntDraw. For example, StartIndex 24 and cntDraw 12 give
        ' EndIndex 36, so the page is 3. With 30 entries, PageCount is ceiling(30/12) = 3, which
        ' disables Next.
        txtPage.Text = EndIndex / cntDraw & "/" & PageCount
        If EndIndex / cntDraw = 1 Then
            btnRetQR.Enabled = False
        Else
            btnRetQR.Enabled = True
        End If
        If EndIndex / cntDraw = PageCount Then
            btnNextQR.Enabled = False
        Else
            btnNextQR.Enabled = True
        End If

    End Sub

    Private Sub btnNextQR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextQR.Click, btnRetQR.Click

        If sender Is btnNextQR Then
            ' Moves forward by one page of cells. If this passes the end, picQR_Paint draws
            ' nothing.
            StartIndex = StartIndex + cntDraw
        ElseIf sender Is btnRetQR Then
            StartIndex = StartIndex - cntDraw
            ' Going back is clamped at 0, so Back from the first page redraws page one.
            If StartIndex < 0 Then StartIndex = 0
        End If
        picQR.Refresh()

    End Sub

	''' <summary>
	''' Redraws from the first page.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        StartIndex = 0
        EndIndex = 0
        picQR.Refresh()

    End Sub

	Private Sub btnDataSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataSave.Click, btnDataLoad.Click
		If sender Is btnDataLoad Then
			Call Load_QRList()
			Call CountQR_Draw()
		ElseIf sender Is btnDataSave Then
			Call Save_QRList()
			Call CountQR_Draw()
		End If
	End Sub

	Private Sub btnOP1open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOP1open.Click, _
	btnOPClose.Click, btnPrintOpen.Click, btnOP2.Click, btnEnd.Click

		' Both option panels are hidden first, so pressing any of these buttons leaves at most one
		' of them showing.
		grp_Prin.Visible = False
		grpOP2.Visible = False

		If sender Is btnOP1open Then
			grpOPDraw.Visible = True
			' The top splitter panel widens to 180 so grpOPDraw has room, and goes back to 80 when
			' it closes.
			Split1.SplitterDistance = 180
		ElseIf sender Is btnOPClose Then
			grpOPDraw.Visible = False
			Split1.SplitterDistance = 80
		ElseIf sender Is btnPrintOpen Then
			grp_Prin.Visible = True
		ElseIf sender Is btnOP2 Then
			grpOP2.Visible = True
		ElseIf sender Is btnEnd Then
			If MessageBox.Show("終了しますか？", "アプリケーションの終了", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
				Application.Exit()
			End If
		End If

	End Sub

	''' <summary>
	''' Points the shared track bar at the setting named by the checked radio button. The range is
	''' read from that setting's min/max text boxes, then the bar is set to the current value, and
	''' the label shows it.
	''' </summary>
	Private Sub rdLargeXY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdYsend.CheckedChanged, rdXsend.CheckedChanged, rdMGRL.CheckedChanged, rdMGUB.CheckedChanged, rdTxtY.CheckedChanged, rdTxtX.CheckedChanged, rdLargeXY.CheckedChanged, rdFontSize.CheckedChanged
		If rdLargeXY.Checked Then
			trOP.Minimum = Int(txtOP11.Text)
			trOP.Maximum = Int(txtOP12.Text)
			trOP.Value = QR_Width
		ElseIf rdXsend.Checked Then
			trOP.Minimum = Int(txtOP21.Text)
			trOP.Maximum = Int(txtOP22.Text)
			trOP.Value = QR_SendX
		ElseIf rdYsend.Checked Then
			trOP.Minimum = Int(txtOP31.Text)
			trOP.Maximum = Int(txtOP32.Text)
			trOP.Value = QR_SendY
		ElseIf rdMGRL.Checked Then
			trOP.Minimum = Int(txtOP41.Text)
			trOP.Maximum = Int(txtOP42.Text)
			trOP.Value = mgnPicX
		ElseIf rdMGUB.Checked Then
			trOP.Minimum = Int(txtOP51.Text)
			trOP.Maximum = Int(txtOP52.Text)
			trOP.Value = mgnPicY
        ElseIf rdTxtX.Checked Then
            trOP.Minimum = Int(txtOP61.Text)
            trOP.Maximum = Int(txtOP62.Text)
            trOP.Value = PosTxtX
        ElseIf rdTxtY.Checked Then
            trOP.Minimum = Int(txtOP71.Text)
            trOP.Maximum = Int(txtOP72.Text)
            trOP.Value = PosTxtY
        ElseIf rdFontSize.Checked Then
            ' Font size uses a fixed range of 7 to 100 instead of text-box limits.
            trOP.Minimum = 7
            trOP.Maximum = 100
            trOP.Value = MyFont1.Size
        End If
        lbSel.Text = "値：" & trOP.Value

    End Sub

    ''' <summary>
    ''' Writes the bar's value into the setting the radio buttons select. The same handler runs for
    ''' btnOp1Save, which also calls Save_Config.
    ''' </summary>
    Private Sub trOP_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOp1Save.Click, trOP.Scroll
        If rdLargeXY.Checked Then
            ' Width and height take the same value, so cells stay square.
            QR_Width = trOP.Value
            QR_Height = trOP.Value
        ElseIf rdXsend.Checked Then
            QR_SendX = trOP.Value
        ElseIf rdYsend.Checked Then
            QR_SendY = trOP.Value
        ElseIf rdMGRL.Checked Then
            mgnPicX = trOP.Value
        ElseIf rdMGUB.Checked Then
            mgnPicY = trOP.Value
        ElseIf rdTxtX.Checked Then
            PosTxtX = trOP.Value
        ElseIf rdTxtY.Checked Then
            PosTxtY = trOP.Value
        ElseIf rdFontSize.Checked Then
            strFontSize = trOP.Value
            ' The old font is disposed before it is replaced; the name and style are kept and only
            ' the size changes.
            MyFont1.Dispose()
            MyFont1 = New Font(strFont, strFontSize, strFontStyle)
        End If
        lbSel.Text = "値：" & trOP.Value
        If sender Is btnOp1Save Then Call Save_Config()

		If chkOP3.Checked = True Then picQR.Refresh()

	End Sub

	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintClose.Click, btnPreview.Click, btnPrint.Click

		If sender Is btnPrint Then
			Call Print_Go("PRINT")
		ElseIf sender Is btnPreview Then
			Call Print_Go("PREVIEW")
		ElseIf sender Is btnPrintClose Then
			grp_Prin.Visible = False
		End If

	End Sub

	''' <summary>
	''' Rebuilds the list on every click from the paper sizes of a new PrintDocument's printer
	''' settings. The items are PaperSize objects, and DisplayMember shows their PaperName.
	''' </summary>
	Private Sub cmb_Psize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Psize.Click
		cmb_Psize.Items.Clear()
		Dim objPrint As System.Drawing.Printing.PrintDocument
		objPrint = New System.Drawing.Printing.PrintDocument
		Dim ps As System.Drawing.Printing.PaperSize
		cmb_Psize.DisplayMember = "PaperName"
		For Each ps In objPrint.PrinterSettings.PaperSizes
			cmb_Psize.Items.Add(ps)
		Next
		objPrint.Dispose()
	End Sub

	Private Sub btnPrinSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrinSave.Click
		Call Save_Print()
	End Sub

	Private Sub btnOP2Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOP2Close.Click, btnOP2Save.Click, btnFont.Click

		If sender Is btnOP2Close Then
			grpOP2.Visible = False
		ElseIf sender Is btnOP2Save Then
			Call Save_Ippan()
		ElseIf sender Is btnFont Then
			Call SetFont()
		End If

	End Sub

	''' <summary>
	''' Lets the user pick a font starting from the current one. If the dialog is not cancelled, the
	''' font and its name, size and style are stored, so a later size change from the track bar
	''' keeps the chosen face and style.
	''' </summary>
	Private Sub SetFont()

		Dim fDlg As New FontDialog()
		fDlg.Font = MyFont1
		If fDlg.ShowDialog() <> DialogResult.Cancel Then
			MyFont1 = fDlg.Font
			strFont = fDlg.Font.Name
			strFontSize = fDlg.Font.Size
			strFontStyle = fDlg.Font.Style
		End If
		If chkOP3.Checked = True Then picQR.Refresh()
		fDlg.Dispose()

	End Sub

End Class
