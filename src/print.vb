''' <summary>
''' Prints the entries of listQR as a grid of QR codes, with optional caption text under each code.
''' Print_Go builds a PrintDocument from the form's paper, margin and orientation settings and works
''' out the usable width and height. It then prints once per page, or shows a preview. pd_PrintPage
''' draws one page starting at printStartIndex, reading px and py from module-level state, so
''' Print_Go must set them first. The handler also updates the page counter and the back and next
''' buttons.
''' </summary>
Module print
    ''' <summary>
    ''' Handles PrintPage. HasMorePages is never set, so each render produces exactly one page,
    ''' covering entries printStartIndex up to printEndIndex - 1.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim MyPMarginX As Integer
        Dim MyMTop As Integer
        Dim MyMRight As Integer
        Dim MyMbot As Integer
        Dim cntX As Integer
        Dim cntY As Integer
        Dim pageCount As Integer
        Dim i As Integer
        Dim ii As Integer

        ' The margin text boxes are converted to Integer implicitly, so text that is not numeric
        ' throws here.
        MyPMarginX = Main.txt_PRN_ML.Text
        MyMTop = Main.txt_PRN_MT.Text
        MyMRight = Main.txt_PRN_MR.Text
        MyMbot = Main.txt_PRN_MB.Text

        If Main.listQR.Items.Count = 0 Then
            Exit Sub
        End If

        If StartIndex >= Main.listQR.Items.Count Then
            Exit Sub
        End If

        Dim PrintX As Integer = 0
        Dim PrintY As Integer = 0

        'y方向のすう
        cntX = Int(px / (QR_Width + QR_SendX)) : cntY = Int(py / (QR_Height + QR_SendY))

        ' px and py each include one extra gap, so the last column and row need no trailing space.
        ' Example: area 800 + gap 10, code 100: Int(810 / 110) = 7 columns, and 7*100 + 6*10 = 760
        ' fits.
        If cntX < 1 Or cntY < 1 Then
            Exit Sub
        End If
        printCntPage = cntX * cntY
        ' Example: 25 entries at 12 per page gives Ceiling(2.08) = 3 pages.
        pageCount = Math.Ceiling(Main.listQR.Items.Count / printCntPage)

        ' printEndIndex is exclusive, one past the last entry that this page may hold.
        printEndIndex = printStartIndex + printCntPage

        'QRCODE
        For ii = printStartIndex To printEndIndex - 1

            ' Stops early on a last page that is only partly filled.
            If ii = Main.listQR.Items.Count Then Exit For

            ' Codes fill down each column before moving right. The row is the index within the
            ' page Mod cntY, and the column is the index divided by cntY. With cntY = 4, the
            ' sixth code on a page goes in row 1, column 1.
            PrintY = ((ii - printStartIndex) Mod cntY) * QR_Height + MyMTop + ((ii - printStartIndex) Mod cntY) * QR_SendY
            PrintX = Int((ii - printStartIndex) / cntY) * QR_Width + MyPMarginX + Int((ii - printStartIndex) / cntY) * QR_SendX

            ' Passes the entry text, the cell position and size, and the page Graphics to
            ' bc1.WriteBar.
            bc1.WriteBar(Main.listQR.Items(ii), PrintX, PrintY, QR_Width, QR_Height, e.Graphics)

        Next

        'QRCODE
        '文字

        If Main.chkDrawTxt.Checked Then
            ' A second pass with the same position formula, so each caption lines up under its
            ' code.
            For ii = printStartIndex To printEndIndex - 1
                If ii = Main.listQR.Items.Count Then Exit For
                PrintY = ((ii - printStartIndex) Mod cntY) * QR_Height + MyMTop + ((ii - printStartIndex) Mod cntY) * QR_SendY
                PrintX = Int((ii - printStartIndex) / cntY) * QR_Width + MyPMarginX + Int((ii - printStartIndex) / cntY) * QR_SendX

                If Main.chkOP4.Checked Then
                    ' Line spacing is the font size plus 2. It is set only in this branch, which
                    ' is the only one that draws several lines.
                    SendText = MyFont1.Size + 2.0F

                    If Main.rdEnter1.Checked Then
                        Dim EnterTxt As String = ""
                        Dim EnterTxt2 As String = ""

                        Dim ctrLoop As Integer = 0
                        Dim wrapLen As Integer
                        Dim cntSt As Integer = 0
                        Dim modPoint As Integer = 0


                        EnterTxt = Main.listQR.Items.Item(ii)
                        ' txtEnterLen must hold a positive number, or the chunk count below cannot
                        ' be computed.
                        wrapLen = Int(Main.txtEnterLen.Text)

                        ' Example: 10 characters with wrapLen 4 gives ctrLoop 3 and modPoint 2, so
                        ' the chunks are 4, 4 and 2 characters. Empty text gives ctrLoop 0, and
                        ' nothing is drawn.
                        ctrLoop = Math.Ceiling(Len(EnterTxt) / wrapLen)
                        modPoint = Len(EnterTxt) Mod wrapLen

                        For i = 0 To ctrLoop - 1
                            If i = ctrLoop - 1 Then

                                ' When the length is an exact multiple of wrapLen, the last chunk
                                ' is a full wrapLen long.
                                If modPoint = 0 Then
                                    EnterTxt2 = EnterTxt.Substring(cntSt, wrapLen)
                                Else
                                    EnterTxt2 = EnterTxt.Substring(cntSt, modPoint)
                                End If

                            Else
                                EnterTxt2 = EnterTxt.Substring(cntSt, wrapLen)
                            End If
                            ' Each chunk goes below the code, shifted by PosTxtX and PosTxtY, one
                            ' SendText step per line.
                            e.Graphics.DrawString(EnterTxt2, MyFont1, Brushes.Black, PrintX + PosTxtX, PrintY + QR_Height + PosTxtY + (i * SendText))
                            cntSt = cntSt + wrapLen
                        Next

                    ElseIf Main.rdEnter2.Checked Then

                        Dim EnterTxt As String = ""
                        Dim EnterTxt2() As String

                        ' Splits the entry on the text in txtEnterFont and draws each piece on its
                        ' own line.
                        EnterTxt2 = Split(Main.listQR.Items.Item(ii), Main.txtEnterFont.Text)
                        For i = 0 To UBound(EnterTxt2, 1)
                            EnterTxt = EnterTxt2(i)
                            e.Graphics.DrawString(EnterTxt, MyFont1, Brushes.Black, PrintX + PosTxtX, PrintY + QR_Height + PosTxtY + (i * SendText))

                        Next


                    End If
                Else


                    ' Without line breaking, the whole entry is drawn on a single line under the
                    ' code.
                    e.Graphics.DrawString(Main.listQR.Items(ii), MyFont1, Brushes.Black, PrintX + PosTxtX, PrintY + QR_Height + PosTxtY)

                End If
            Next

        End If

        ' Page number comes from the exclusive end index. Example: start 12 with 12 per page gives
        ' end 24, so this is page 2.
        Main.txtPage.Text = (printEndIndex / printCntPage) & "/" & pageCount

        If printEndIndex / printCntPage = 1 Then
            Main.btnRetQR.Enabled = False
        Else
            Main.btnRetQR.Enabled = True
        End If

        If printEndIndex / printCntPage = pageCount Then
            Main.btnNextQR.Enabled = False
        Else
            Main.btnNextQR.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' mode selects "PRINT" or "PREVIEW". Any other value only disposes the document.
    ''' </summary>
    Public Sub Print_Go(ByVal mode As String)

        Dim pd As New Printing.PrintDocument
        Dim cntX As Integer
        Dim cntY As Integer
        Dim pageCount As Integer
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        ' SelectedItem must be a PaperSize object for this assignment to succeed.
        pd.DefaultPageSettings.PaperSize = Main.cmb_Psize.SelectedItem
        ' The Margins constructor takes left, right, top, bottom, matching the text boxes passed.
        pd.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(Main.txt_PRN_ML.Text, Main.txt_PRN_MR.Text, Main.txt_PRN_MT.Text, Main.txt_PRN_MB.Text)

        '設定とプリンタを参照
        '印刷方向を値としていれる
        If Main.op_PRN_Ptate.Checked Then
            pd.DefaultPageSettings.Landscape = False
        Else
            pd.DefaultPageSettings.Landscape = True
        End If

        px = pd.DefaultPageSettings.PaperSize.Width - pd.DefaultPageSettings.Margins.Left - pd.DefaultPageSettings.Margins.Right + QR_SendX
        'Y方向
        py = pd.DefaultPageSettings.PaperSize.Height - pd.DefaultPageSettings.Margins.Top - pd.DefaultPageSettings.Margins.Bottom + QR_SendY
        '記録紙の方向を設定

        If pd.DefaultPageSettings.Landscape Then '横書きの場合
            ' In landscape the paper's width and height swap roles, so the usable sizes are
            ' recomputed from the swapped dimensions.
            py = pd.DefaultPageSettings.PaperSize.Width - pd.DefaultPageSettings.Margins.Top - pd.DefaultPageSettings.Margins.Bottom + QR_SendY
            px = pd.DefaultPageSettings.PaperSize.Height - pd.DefaultPageSettings.Margins.Left - pd.DefaultPageSettings.Margins.Right + QR_SendX
        End If
        'x方向のすう
        cntX = Int(px / (QR_Width + QR_SendX)) : cntY = Int(py / (QR_Height + QR_SendY))
        If cntX < 1 Or cntY < 1 Then
            Exit Sub
        End If

        pageCount = Math.Ceiling(Main.listQR.Items.Count / (cntX * cntY))

        If mode = "PRINT" Then
            Dim i As Integer
            'キュー印刷

            printStartIndex = 0


            ' Each Print call renders one page, then printStartIndex moves forward one page's
            ' worth of entries for the next call.
            For i = 0 To pageCount - 1
                pd.Print()
                'スタート
                printStartIndex = printStartIndex + cntX * cntY

            Next i

        ElseIf mode = "PREVIEW" Then
            Dim pp As System.Windows.Forms.PrintPreviewDialog

            'プレビュー
            pp = New PrintPreviewDialog

            ' The preview renders one page from index 0, because the handler never requests
            ' further pages.
            printStartIndex = 0

            pp.Document = pd 'PrintDocumentの設定

            pp.ShowDialog() 'ダイアログボックスを表示

            pp.Close() 'PrintPreviewDialogを閉じる
            pp.Dispose()

        End If

        '解放する
        pd.Dispose()

    End Sub

End Module
