' Persists the QR list and three settings files as text. The QR list is written one item per line
' to a file the user picks, and read back with blank lines skipped. Layout, print and general
' settings each live in an .ini file under the cnf folder of crntDir, stored as "key,value" lines.
' Each Save writes fixed keys that the matching Load compares against field 0 of a comma split, so
' key names must stay identical in both. Layout values go into Module1 fields, while print and
' general values go straight into Main's controls.
Imports System.IO
Imports System.Text
Module LoadSave

    Public Sub Save_QRList()
        Dim QR_List As String

        ' An empty list is rejected before any dialog opens, so this routine never writes an empty
        ' file.
        If Main.listQR.Items.Count = 0 Then
            MessageBox.Show("保存するアイテムが存在しません！", "注意")
            Exit Sub
        End If

        Main.SaveFileDialog1.Filter = "QRデータ(*.txt)|*.txt"
        If Main.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fileName As String = Main.SaveFileDialog1.FileName

            ' The label is updated before writing, so it shows the new name even if the write
            ' below fails.
            Main.lbFileName.Text = "ファイル名：" & System.IO.Path.GetFileName(fileName)

            Try
                ' False overwrites any existing file, and the default encoding matches the one
                ' Load_QRList reads with.
                Using sw As New StreamWriter(fileName, False, Encoding.Default)
                For Each QR_List In Main.listQR.Items
                    sw.WriteLine(QR_List)
                Next

                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If

    End Sub

    Public Sub Load_QRList()
        Dim QR_List As String

        ' Clearing happens before the file dialog, so answering Yes and then cancelling still
        ' leaves the list empty. Answering No appends the file's lines after the existing items.
        If MessageBox.Show("リストをクリアしてから読込みますか？", "確認", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Main.listQR.Items.Clear()
        End If

        Main.OpenFileDialog1.Filter = "お気に入りファイル(*.txt;*.csv)|*.txt;*.csv|すべてのファイル(*.*)|*.*"
        If Main.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fileName As String = Main.OpenFileDialog1.FileName
            Main.lbFileName.Text = "ファイル名：" & System.IO.Path.GetFileName(fileName)

            Try
                Using rdr As New System.IO.StreamReader(fileName, Encoding.Default)
                Do
                    QR_List = rdr.ReadLine
                    ' ReadLine returns Nothing only at end of file, which ends the loop. Empty
                    ' lines are skipped, so blank lines never become list items.
                    If QR_List Is Nothing Then Exit Do
                    If QR_List <> "" Then
                        Main.listQR.Items.Add(QR_List) ' リストに追加
                    End If
                Loop

                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If

    End Sub

    Public Sub Load_Config()
        Dim buf As String
        Dim bufs() As String
        ' crntDir is the current directory captured when Module1 is first initialised, so this
        ' path depends on the directory current at that moment.
        Dim inifile As String = crntDir & "\cnf\表示設定.ini"

        ' If the file is missing or unreadable, the message box reports it and the Module1
        ' defaults stay in effect, for example 150 for both QR sizes.
        Try
            Using rdr As New System.IO.StreamReader(inifile, Encoding.Default)
            Do
                buf = rdr.ReadLine()
                If buf Is Nothing Then Exit Do

                ' Each line is split on commas and checked against every key. Unknown keys are
                ' ignored, and a repeated key overwrites the earlier value. A matching key with no
                ' comma has no bufs(1), so it throws into the Catch, and keys read before it stay
                ' applied.
                bufs = Split(buf, ",")
                If bufs(0) = "QR大きさ横" Then
                    ' The text converts implicitly to Single here, and to Integer for the margins
                    ' and text offsets. A non-numeric value throws into the Catch.
                    QR_Width = bufs(1)
                End If
                If bufs(0) = "QR大きさ縦" Then
                    QR_Height = bufs(1)
                End If
                If bufs(0) = "QR間隔横" Then
                    QR_SendX = bufs(1)
                End If
                If bufs(0) = "QR間隔縦" Then
                    QR_SendY = bufs(1)
                End If
                If bufs(0) = "余白横" Then
                    mgnPicX = bufs(1)
                End If
                If bufs(0) = "余白縦" Then
                    mgnPicY = bufs(1)
                End If
                If bufs(0) = "テキスト補正横" Then
                    PosTxtX = bufs(1)
                End If
                If bufs(0) = "テキスト補正縦" Then
                    PosTxtY = bufs(1)
                End If

            Loop

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
        End Try
    End Sub

    Public Sub Save_Config()
        Dim inifile As String = crntDir & "\cnf\表示設定.ini"
        Try
            ' Rewrites the whole file with the same eight keys Load_Config matches, so each value
            ' round-trips through its string form.
            Using sw As New StreamWriter(inifile, False, Encoding.Default)
            ' ファイルにテキストを書き込む
            sw.WriteLine("QR大きさ横," & QR_Width)
            sw.WriteLine("QR大きさ縦," & QR_Height)
            sw.WriteLine("QR間隔横," & QR_SendX)
            sw.WriteLine("QR間隔縦," & QR_SendY)
            sw.WriteLine("余白横," & mgnPicX)
            sw.WriteLine("余白縦," & mgnPicY)
            sw.WriteLine("テキスト補正横," & PosTxtX)
            sw.WriteLine("テキスト補正縦," & PosTxtY)

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
        End Try

    End Sub

    Public Sub Load_Print()             '印刷設定保存ロード
        Dim buf As String
        Dim bufs() As String
        Dim inifile As String = crntDir & "\cnf\印刷設定.ini"

        ' There is no Try here, so a missing file, or a matching key with no comma, raises to the
        ' caller.
        Using rdr As New System.IO.StreamReader(inifile, Encoding.Default)
        Do
            buf = rdr.ReadLine()
            If buf Is Nothing Then Exit Do

            bufs = Split(buf, ",")
            ' Values go into the margin text boxes unchanged, so they keep exactly the text
            ' Save_Print wrote.
            If bufs(0) = "左余白" Then
                Main.txt_PRN_ML.Text = bufs(1)
            End If
            If bufs(0) = "右余白" Then
                Main.txt_PRN_MR.Text = bufs(1)
            End If
            If bufs(0) = "上余白" Then
                Main.txt_PRN_MT.Text = bufs(1)
            End If
            If bufs(0) = "下余白" Then
                Main.txt_PRN_MB.Text = bufs(1)
            End If

        Loop

        End Using

    End Sub

    Public Sub Save_Print()             '印刷設定保存
        Dim inifile As String = crntDir & "\cnf\印刷設定.ini"
        Try
            Using sw As New StreamWriter(inifile, False, Encoding.Default)
            ' ファイルにテキストを書き込む
            sw.WriteLine("左余白," & Main.txt_PRN_ML.Text)
            sw.WriteLine("右余白," & Main.txt_PRN_MR.Text)
            sw.WriteLine("上余白," & Main.txt_PRN_MT.Text)
            sw.WriteLine("下余白," & Main.txt_PRN_MB.Text)

            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
        End Try

    End Sub

    Public Sub Save_Ippan()             '一般設定保存
        Dim inifile As String = crntDir & "\cnf\一般設定.ini"
        Try
            Using sw As New StreamWriter(inifile, False, Encoding.Default)
            ' ファイルにテキストを書き込む
            sw.WriteLine("重複ブロック," & Main.chkOP1.Checked)
            sw.WriteLine("先頭追加," & Main.chkOP2.Checked)
            sw.WriteLine("自動描写," & Main.chkOP3.Checked)
            sw.WriteLine("折り返し," & Main.chkOP4.Checked)
            ' Paired settings share one line as key,first,second, and Load_Ippan takes them from
            ' bufs(1) and bufs(2).
            sw.WriteLine("QR大きさ," & Main.txtOP11.Text & "," & Main.txtOP12.Text)
            sw.WriteLine("間隔横," & Main.txtOP21.Text & "," & Main.txtOP22.Text)
            sw.WriteLine("間隔縦," & Main.txtOP31.Text & "," & Main.txtOP32.Text)
            sw.WriteLine("余白上下," & Main.txtOP41.Text & "," & Main.txtOP42.Text)
            sw.WriteLine("余白左右," & Main.txtOP51.Text & "," & Main.txtOP52.Text)
            sw.WriteLine("テキスト位置横," & Main.txtOP61.Text & "," & Main.txtOP62.Text)
            sw.WriteLine("テキスト位置縦," & Main.txtOP71.Text & "," & Main.txtOP72.Text)
            ' The font style enum is concatenated as its numeric value, which Single.Parse in
            ' Load_Ippan reads back.
            sw.WriteLine("フォント," & Module1.strFont)
            sw.WriteLine("フォントサイズ," & Module1.strFontSize)
            sw.WriteLine("フォントスタイル," & Module1.strFontStyle)

            sw.WriteLine("折り返し数," & Main.txtEnterLen.Text)
            ' A separator containing a comma is split apart on load. For example, "," is written
            ' as 折り返し文字列,, which splits into the key and two empty strings, so bufs(1) is empty
            ' and the check after it in Load_Ippan puts "," back.
            sw.WriteLine("折り返し文字列," & Main.txtEnterFont.Text)

            sw.WriteLine("テキスト表示," & Main.chkDrawTxt.Checked)
            sw.WriteLine("文字数折り返し条件," & Main.rdEnter1.Checked)
            sw.WriteLine("文字列折り返し条件," & Main.rdEnter2.Checked)


            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー")
        End Try

    End Sub

    Public Sub Load_Ippan()             '一般設定ロード
        Dim buf As String
        Dim bufs() As String
        Dim inifile As String = crntDir & "\cnf\一般設定.ini"

        ' There is no Try here, so a missing file or a failed conversion raises to the caller. Any
        ' controls set from earlier lines stay changed.
        Using rdr As New System.IO.StreamReader(inifile, Encoding.Default)
        Do
            buf = rdr.ReadLine()
            If buf Is Nothing Then Exit Do

            bufs = Split(buf, ",")
            If bufs(0) = "重複ブロック" Then
                Main.chkOP1.Checked = bufs(1)
            End If
            If bufs(0) = "先頭追加" Then
                Main.chkOP2.Checked = bufs(1)
            End If
            If bufs(0) = "自動描写" Then
                Main.chkOP3.Checked = bufs(1)
            End If
            If bufs(0) = "折り返し" Then
                Main.chkOP4.Checked = bufs(1)
            End If

            If bufs(0) = "QR大きさ" Then
                Main.txtOP11.Text = bufs(1)
                Main.txtOP12.Text = bufs(2)
            End If
            If bufs(0) = "間隔横" Then
                Main.txtOP21.Text = bufs(1)
                Main.txtOP22.Text = bufs(2)
            End If
            If bufs(0) = "間隔縦" Then
                Main.txtOP31.Text = bufs(1)
                Main.txtOP32.Text = bufs(2)
            End If
            If bufs(0) = "余白上下" Then
                Main.txtOP41.Text = bufs(1)
                Main.txtOP42.Text = bufs(2)
            End If
            If bufs(0) = "余白左右" Then
                Main.txtOP51.Text = bufs(1)
                Main.txtOP52.Text = bufs(2)
            End If
            If bufs(0) = "テキスト位置横" Then
                Main.txtOP61.Text = bufs(1)
                Main.txtOP62.Text = bufs(2)
            End If
            If bufs(0) = "テキスト位置縦" Then
                Main.txtOP71.Text = bufs(1)
                Main.txtOP72.Text = bufs(2)
            End If
            If bufs(0) = "フォント" Then
                Module1.strFont = bufs(1)
            End If
            If bufs(0) = "フォントサイズ" Then
                ' The save-time string conversion and Single.Parse both follow the current
                ' culture, so the decimal format matches only if the culture is unchanged.
                Module1.strFontSize = Single.Parse(bufs(1))
            End If
            If bufs(0) = "フォントスタイル" Then
                ' The parsed number is assigned to the FontStyle field, restoring the numeric enum
                ' value written by Save_Ippan.
                Module1.strFontStyle = Single.Parse(bufs(1))
            End If
            If bufs(0) = "折り返し数" Then
                Main.txtEnterLen.Text = bufs(1)
            End If
            If bufs(0) = "折り返し文字列" Then
                Main.txtEnterFont.Text = bufs(1)
            End If
            ' This runs for every line, not only the separator key, so an empty separator box
            ' becomes a comma as soon as any line is read.
            If Main.txtEnterFont.Text = "" Then
                Main.txtEnterFont.Text = ","
            End If


            If bufs(0) = "テキスト表示" Then
                Main.chkDrawTxt.Checked = bufs(1)
            End If

            If bufs(0) = "文字数折り返し条件" Then
                Main.rdEnter1.Checked = bufs(1)
            End If

            If bufs(0) = "文字列折り返し条件" Then
                Main.rdEnter2.Checked = bufs(1)
            End If


        Loop

        End Using
        ' This runs after the file is closed, so the track bar range comes from the loaded size
        ' boxes. Int truncates fractions, so "150.7" gives 150, and non-numeric text raises to the
        ' caller.
        Main.trOP.Minimum = Int(Main.txtOP11.Text)
        Main.trOP.Maximum = Int(Main.txtOP12.Text)

    End Sub

End Module
