<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Split1 = New System.Windows.Forms.SplitContainer
        Me.btnEnd = New System.Windows.Forms.Button
        Me.btnOP2 = New System.Windows.Forms.Button
        Me.btnPrintOpen = New System.Windows.Forms.Button
        Me.grpOPDraw = New System.Windows.Forms.GroupBox
        Me.lbSel = New System.Windows.Forms.Label
        Me.rdFontSize = New System.Windows.Forms.RadioButton
        Me.trOP = New System.Windows.Forms.TrackBar
        Me.rdTxtY = New System.Windows.Forms.RadioButton
        Me.rdTxtX = New System.Windows.Forms.RadioButton
        Me.rdMGRL = New System.Windows.Forms.RadioButton
        Me.rdMGUB = New System.Windows.Forms.RadioButton
        Me.rdYsend = New System.Windows.Forms.RadioButton
        Me.rdXsend = New System.Windows.Forms.RadioButton
        Me.rdLargeXY = New System.Windows.Forms.RadioButton
        Me.btnOPClose = New System.Windows.Forms.Button
        Me.btnOp1Save = New System.Windows.Forms.Button
        Me.btnOP1open = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPage = New System.Windows.Forms.TextBox
        Me.btnRetQR = New System.Windows.Forms.Button
        Me.btnNextQR = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Split2 = New System.Windows.Forms.SplitContainer
        Me.lbFileName = New System.Windows.Forms.Label
        Me.btnRivsion = New System.Windows.Forms.Button
        Me.btnCls = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRiv = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.lbQRcount = New System.Windows.Forms.Label
        Me.btnDataSave = New System.Windows.Forms.Button
        Me.txtQR = New System.Windows.Forms.TextBox
        Me.listQR = New System.Windows.Forms.ListBox
        Me.btnDataLoad = New System.Windows.Forms.Button
        Me.grpRiv = New System.Windows.Forms.GroupBox
        Me.btn_RivIn = New System.Windows.Forms.Button
        Me.btn_RivCl = New System.Windows.Forms.Button
        Me.btn_RivEn = New System.Windows.Forms.Button
        Me.txtRiv = New System.Windows.Forms.TextBox
        Me.grpOP2 = New System.Windows.Forms.GroupBox
        Me.btnFont = New System.Windows.Forms.Button
        Me.grpEnter = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtEnterFont = New System.Windows.Forms.TextBox
        Me.rdEnter2 = New System.Windows.Forms.RadioButton
        Me.rdEnter1 = New System.Windows.Forms.RadioButton
        Me.txtEnterLen = New System.Windows.Forms.TextBox
        Me.chkDrawTxt = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtOP52 = New System.Windows.Forms.TextBox
        Me.txtOP51 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtOP42 = New System.Windows.Forms.TextBox
        Me.txtOP41 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtOP32 = New System.Windows.Forms.TextBox
        Me.txtOP31 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtOP72 = New System.Windows.Forms.TextBox
        Me.txtOP71 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtOP62 = New System.Windows.Forms.TextBox
        Me.txtOP61 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOP22 = New System.Windows.Forms.TextBox
        Me.txtOP21 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOP12 = New System.Windows.Forms.TextBox
        Me.txtOP11 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnOP2Save = New System.Windows.Forms.Button
        Me.btnOP2Close = New System.Windows.Forms.Button
        Me.chkOP4 = New System.Windows.Forms.CheckBox
        Me.chkOP3 = New System.Windows.Forms.CheckBox
        Me.chkOP2 = New System.Windows.Forms.CheckBox
        Me.chkOP1 = New System.Windows.Forms.CheckBox
        Me.grp_Prin = New System.Windows.Forms.GroupBox
        Me.btnPrintClose = New System.Windows.Forms.Button
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.op_PRN_Pyoko = New System.Windows.Forms.RadioButton
        Me.op_PRN_Ptate = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnPrinSave = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_PRN_MB = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_PRN_MT = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_PRN_MR = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_PRN_ML = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb_Psize = New System.Windows.Forms.ComboBox
        Me.grpRivision = New System.Windows.Forms.GroupBox
        Me.btnRivEnd = New System.Windows.Forms.Button
        Me.btnRivPart = New System.Windows.Forms.Button
        Me.btnRivision2 = New System.Windows.Forms.Button
        Me.btnRivision1 = New System.Windows.Forms.Button
        Me.txtRivision1 = New System.Windows.Forms.TextBox
        Me.listRivision = New System.Windows.Forms.ListBox
        Me.picQR = New System.Windows.Forms.PictureBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Split1.Panel1.SuspendLayout()
        Me.Split1.Panel2.SuspendLayout()
        Me.Split1.SuspendLayout()
        Me.grpOPDraw.SuspendLayout()
        CType(Me.trOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Split2.Panel1.SuspendLayout()
        Me.Split2.Panel2.SuspendLayout()
        Me.Split2.SuspendLayout()
        Me.grpRiv.SuspendLayout()
        Me.grpOP2.SuspendLayout()
        Me.grpEnter.SuspendLayout()
        Me.grp_Prin.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpRivision.SuspendLayout()
        CType(Me.picQR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Split1
        '
        Me.Split1.BackColor = System.Drawing.Color.White
        Me.Split1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split1.ForeColor = System.Drawing.Color.Black
        Me.Split1.Location = New System.Drawing.Point(0, 0)
        Me.Split1.Name = "Split1"
        Me.Split1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split1.Panel1
        '
        Me.Split1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Split1.Panel1.Controls.Add(Me.btnEnd)
        Me.Split1.Panel1.Controls.Add(Me.btnOP2)
        Me.Split1.Panel1.Controls.Add(Me.btnPrintOpen)
        Me.Split1.Panel1.Controls.Add(Me.grpOPDraw)
        Me.Split1.Panel1.Controls.Add(Me.btnOP1open)
        Me.Split1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'Split1.Panel2
        '
        Me.Split1.Panel2.Controls.Add(Me.Split2)
        Me.Split1.Size = New System.Drawing.Size(825, 537)
        Me.Split1.SplitterDistance = 159
        Me.Split1.TabIndex = 0
        '
        'btnEnd
        '
        Me.btnEnd.Image = My.Resources.Resources.btn_end
        Me.btnEnd.Location = New System.Drawing.Point(452, 30)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(36, 28)
        Me.btnEnd.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnEnd, "アプリケーションの終了")
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnOP2
        '
        Me.btnOP2.Image = My.Resources.Resources.btn_tb1
        Me.btnOP2.Location = New System.Drawing.Point(328, 30)
        Me.btnOP2.Name = "btnOP2"
        Me.btnOP2.Size = New System.Drawing.Size(35, 28)
        Me.btnOP2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnOP2, "一般設定")
        Me.btnOP2.UseVisualStyleBackColor = True
        '
        'btnPrintOpen
        '
        Me.btnPrintOpen.Image = My.Resources.Resources.btn_tb5
        Me.btnPrintOpen.Location = New System.Drawing.Point(410, 30)
        Me.btnPrintOpen.Name = "btnPrintOpen"
        Me.btnPrintOpen.Size = New System.Drawing.Size(35, 28)
        Me.btnPrintOpen.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnPrintOpen, "印刷")
        Me.btnPrintOpen.UseVisualStyleBackColor = True
        '
        'grpOPDraw
        '
        Me.grpOPDraw.BackColor = System.Drawing.Color.Transparent
        Me.grpOPDraw.Controls.Add(Me.lbSel)
        Me.grpOPDraw.Controls.Add(Me.rdFontSize)
        Me.grpOPDraw.Controls.Add(Me.trOP)
        Me.grpOPDraw.Controls.Add(Me.rdTxtY)
        Me.grpOPDraw.Controls.Add(Me.rdTxtX)
        Me.grpOPDraw.Controls.Add(Me.rdMGRL)
        Me.grpOPDraw.Controls.Add(Me.rdMGUB)
        Me.grpOPDraw.Controls.Add(Me.rdYsend)
        Me.grpOPDraw.Controls.Add(Me.rdXsend)
        Me.grpOPDraw.Controls.Add(Me.rdLargeXY)
        Me.grpOPDraw.Controls.Add(Me.btnOPClose)
        Me.grpOPDraw.Controls.Add(Me.btnOp1Save)
        Me.grpOPDraw.ForeColor = System.Drawing.Color.Black
        Me.grpOPDraw.Location = New System.Drawing.Point(3, 77)
        Me.grpOPDraw.Name = "grpOPDraw"
        Me.grpOPDraw.Size = New System.Drawing.Size(821, 85)
        Me.grpOPDraw.TabIndex = 2
        Me.grpOPDraw.TabStop = False
        Me.grpOPDraw.Text = "表示設定操作"
        '
        'lbSel
        '
        Me.lbSel.AutoSize = True
        Me.lbSel.BackColor = System.Drawing.Color.Transparent
        Me.lbSel.ForeColor = System.Drawing.Color.Black
        Me.lbSel.Location = New System.Drawing.Point(153, 68)
        Me.lbSel.Name = "lbSel"
        Me.lbSel.Size = New System.Drawing.Size(41, 12)
        Me.lbSel.TabIndex = 14
        Me.lbSel.Text = "状態："
        '
        'rdFontSize
        '
        Me.rdFontSize.AutoSize = True
        Me.rdFontSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdFontSize.ForeColor = System.Drawing.Color.Black
        Me.rdFontSize.Location = New System.Drawing.Point(742, 18)
        Me.rdFontSize.Name = "rdFontSize"
        Me.rdFontSize.Size = New System.Drawing.Size(107, 15)
        Me.rdFontSize.TabIndex = 21
        Me.rdFontSize.Text = "フォントサイズ"
        Me.rdFontSize.UseVisualStyleBackColor = True
        '
        'trOP
        '
        Me.trOP.BackColor = System.Drawing.Color.White
        Me.trOP.Location = New System.Drawing.Point(146, 34)
        Me.trOP.Name = "trOP"
        Me.trOP.Size = New System.Drawing.Size(86, 45)
        Me.trOP.TabIndex = 20
        Me.trOP.Value = 5
        '
        'rdTxtY
        '
        Me.rdTxtY.AutoSize = True
        Me.rdTxtY.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdTxtY.ForeColor = System.Drawing.Color.Black
        Me.rdTxtY.Location = New System.Drawing.Point(605, 18)
        Me.rdTxtY.Name = "rdTxtY"
        Me.rdTxtY.Size = New System.Drawing.Size(131, 15)
        Me.rdTxtY.TabIndex = 19
        Me.rdTxtY.Text = "テキスト位置補正縦"
        Me.rdTxtY.UseVisualStyleBackColor = True
        '
        'rdTxtX
        '
        Me.rdTxtX.AutoSize = True
        Me.rdTxtX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdTxtX.ForeColor = System.Drawing.Color.Black
        Me.rdTxtX.Location = New System.Drawing.Point(468, 18)
        Me.rdTxtX.Name = "rdTxtX"
        Me.rdTxtX.Size = New System.Drawing.Size(131, 15)
        Me.rdTxtX.TabIndex = 18
        Me.rdTxtX.Text = "テキスト位置補正横"
        Me.rdTxtX.UseVisualStyleBackColor = True
        '
        'rdMGRL
        '
        Me.rdMGRL.AutoSize = True
        Me.rdMGRL.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdMGRL.ForeColor = System.Drawing.Color.Black
        Me.rdMGRL.Location = New System.Drawing.Point(379, 18)
        Me.rdMGRL.Name = "rdMGRL"
        Me.rdMGRL.Size = New System.Drawing.Size(83, 15)
        Me.rdMGRL.TabIndex = 17
        Me.rdMGRL.Text = "Ｑ左右余白"
        Me.rdMGRL.UseVisualStyleBackColor = True
        '
        'rdMGUB
        '
        Me.rdMGUB.AutoSize = True
        Me.rdMGUB.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdMGUB.ForeColor = System.Drawing.Color.Black
        Me.rdMGUB.Location = New System.Drawing.Point(290, 18)
        Me.rdMGUB.Name = "rdMGUB"
        Me.rdMGUB.Size = New System.Drawing.Size(83, 15)
        Me.rdMGUB.TabIndex = 16
        Me.rdMGUB.Text = "Ｑ上下余白"
        Me.rdMGUB.UseVisualStyleBackColor = True
        '
        'rdYsend
        '
        Me.rdYsend.AutoSize = True
        Me.rdYsend.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdYsend.ForeColor = System.Drawing.Color.Black
        Me.rdYsend.Location = New System.Drawing.Point(201, 18)
        Me.rdYsend.Name = "rdYsend"
        Me.rdYsend.Size = New System.Drawing.Size(83, 15)
        Me.rdYsend.TabIndex = 15
        Me.rdYsend.Text = "ＱＲ縦間隔"
        Me.rdYsend.UseVisualStyleBackColor = True
        '
        'rdXsend
        '
        Me.rdXsend.AutoSize = True
        Me.rdXsend.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdXsend.ForeColor = System.Drawing.Color.Black
        Me.rdXsend.Location = New System.Drawing.Point(112, 18)
        Me.rdXsend.Name = "rdXsend"
        Me.rdXsend.Size = New System.Drawing.Size(83, 15)
        Me.rdXsend.TabIndex = 14
        Me.rdXsend.Text = "ＱＲ横間隔"
        Me.rdXsend.UseVisualStyleBackColor = True
        '
        'rdLargeXY
        '
        Me.rdLargeXY.AutoSize = True
        Me.rdLargeXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdLargeXY.ForeColor = System.Drawing.Color.Black
        Me.rdLargeXY.Location = New System.Drawing.Point(11, 18)
        Me.rdLargeXY.Name = "rdLargeXY"
        Me.rdLargeXY.Size = New System.Drawing.Size(95, 15)
        Me.rdLargeXY.TabIndex = 13
        Me.rdLargeXY.Text = "ＱＲの大きさ"
        Me.rdLargeXY.UseVisualStyleBackColor = True
        '
        'btnOPClose
        '
        Me.btnOPClose.ForeColor = System.Drawing.Color.Black
        Me.btnOPClose.Location = New System.Drawing.Point(76, 39)
        Me.btnOPClose.Name = "btnOPClose"
        Me.btnOPClose.Size = New System.Drawing.Size(64, 28)
        Me.btnOPClose.TabIndex = 12
        Me.btnOPClose.Text = "閉じる"
        Me.btnOPClose.UseVisualStyleBackColor = True
        '
        'btnOp1Save
        '
        Me.btnOp1Save.ForeColor = System.Drawing.Color.Black
        Me.btnOp1Save.Location = New System.Drawing.Point(6, 39)
        Me.btnOp1Save.Name = "btnOp1Save"
        Me.btnOp1Save.Size = New System.Drawing.Size(64, 28)
        Me.btnOp1Save.TabIndex = 11
        Me.btnOp1Save.Text = "保存"
        Me.btnOp1Save.UseVisualStyleBackColor = True
        '
        'btnOP1open
        '
        Me.btnOP1open.Image = My.Resources.Resources.btn_s1
        Me.btnOP1open.Location = New System.Drawing.Point(369, 30)
        Me.btnOP1open.Name = "btnOP1open"
        Me.btnOP1open.Size = New System.Drawing.Size(35, 28)
        Me.btnOP1open.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnOP1open, "表示設定")
        Me.btnOP1open.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPage)
        Me.GroupBox1.Controls.Add(Me.btnRetQR)
        Me.GroupBox1.Controls.Add(Me.btnNextQR)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 60)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "描写の操作"
        '
        'txtPage
        '
        Me.txtPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPage.Location = New System.Drawing.Point(185, 18)
        Me.txtPage.Name = "txtPage"
        Me.txtPage.Size = New System.Drawing.Size(105, 26)
        Me.txtPage.TabIndex = 11
        Me.txtPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnRetQR
        '
        Me.btnRetQR.ForeColor = System.Drawing.Color.Black
        Me.btnRetQR.Location = New System.Drawing.Point(87, 18)
        Me.btnRetQR.Name = "btnRetQR"
        Me.btnRetQR.Size = New System.Drawing.Size(43, 28)
        Me.btnRetQR.TabIndex = 9
        Me.btnRetQR.Text = "<<"
        Me.btnRetQR.UseVisualStyleBackColor = True
        '
        'btnNextQR
        '
        Me.btnNextQR.ForeColor = System.Drawing.Color.Black
        Me.btnNextQR.Location = New System.Drawing.Point(136, 18)
        Me.btnNextQR.Name = "btnNextQR"
        Me.btnNextQR.Size = New System.Drawing.Size(43, 28)
        Me.btnNextQR.TabIndex = 8
        Me.btnNextQR.Text = ">>"
        Me.btnNextQR.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(6, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "QR描写"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Split2
        '
        Me.Split2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split2.ForeColor = System.Drawing.Color.Black
        Me.Split2.Location = New System.Drawing.Point(0, 0)
        Me.Split2.Name = "Split2"
        '
        'Split2.Panel1
        '
        Me.Split2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Split2.Panel1.Controls.Add(Me.lbFileName)
        Me.Split2.Panel1.Controls.Add(Me.btnRivsion)
        Me.Split2.Panel1.Controls.Add(Me.btnCls)
        Me.Split2.Panel1.Controls.Add(Me.btnAdd)
        Me.Split2.Panel1.Controls.Add(Me.btnRiv)
        Me.Split2.Panel1.Controls.Add(Me.btnDel)
        Me.Split2.Panel1.Controls.Add(Me.lbQRcount)
        Me.Split2.Panel1.Controls.Add(Me.btnDataSave)
        Me.Split2.Panel1.Controls.Add(Me.txtQR)
        Me.Split2.Panel1.Controls.Add(Me.listQR)
        Me.Split2.Panel1.Controls.Add(Me.btnDataLoad)
        '
        'Split2.Panel2
        '
        Me.Split2.Panel2.Controls.Add(Me.grpRiv)
        Me.Split2.Panel2.Controls.Add(Me.grpOP2)
        Me.Split2.Panel2.Controls.Add(Me.grp_Prin)
        Me.Split2.Panel2.Controls.Add(Me.grpRivision)
        Me.Split2.Panel2.Controls.Add(Me.picQR)
        Me.Split2.Size = New System.Drawing.Size(825, 374)
        Me.Split2.SplitterDistance = 231
        Me.Split2.TabIndex = 0
        '
        'lbFileName
        '
        Me.lbFileName.AutoSize = True
        Me.lbFileName.ForeColor = System.Drawing.Color.Black
        Me.lbFileName.Location = New System.Drawing.Point(3, 73)
        Me.lbFileName.Name = "lbFileName"
        Me.lbFileName.Size = New System.Drawing.Size(77, 12)
        Me.lbFileName.TabIndex = 14
        Me.lbFileName.Text = "ファイル名："
        '
        'btnRivsion
        '
        Me.btnRivsion.Location = New System.Drawing.Point(4, 4)
        Me.btnRivsion.Name = "btnRivsion"
        Me.btnRivsion.Size = New System.Drawing.Size(50, 28)
        Me.btnRivsion.TabIndex = 10
        Me.btnRivsion.Text = "修正"
        Me.btnRivsion.UseVisualStyleBackColor = True
        '
        'btnCls
        '
        Me.btnCls.Location = New System.Drawing.Point(115, 4)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(50, 28)
        Me.btnCls.TabIndex = 6
        Me.btnCls.Text = "クリア"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(171, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(50, 28)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnRiv
        '
        Me.btnRiv.Location = New System.Drawing.Point(345, 5)
        Me.btnRiv.Name = "btnRiv"
        Me.btnRiv.Size = New System.Drawing.Size(120, 28)
        Me.btnRiv.TabIndex = 4
        Me.btnRiv.Text = "修正（停止）"
        Me.btnRiv.UseVisualStyleBackColor = True
        Me.btnRiv.Visible = False
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(60, 4)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(50, 28)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'lbQRcount
        '
        Me.lbQRcount.AutoSize = True
        Me.lbQRcount.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbQRcount.Location = New System.Drawing.Point(102, 46)
        Me.lbQRcount.Name = "lbQRcount"
        Me.lbQRcount.Size = New System.Drawing.Size(96, 16)
        Me.lbQRcount.TabIndex = 2
        Me.lbQRcount.Text = "件数：　0件"
        '
        'btnDataSave
        '
        Me.btnDataSave.Image = My.Resources.Resources.btn_fd
        Me.btnDataSave.Location = New System.Drawing.Point(44, 36)
        Me.btnDataSave.Name = "btnDataSave"
        Me.btnDataSave.Size = New System.Drawing.Size(35, 28)
        Me.btnDataSave.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnDataSave, "リストの保存")
        Me.btnDataSave.UseVisualStyleBackColor = True
        '
        'txtQR
        '
        Me.txtQR.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQR.Location = New System.Drawing.Point(-1, 88)
        Me.txtQR.Name = "txtQR"
        Me.txtQR.Size = New System.Drawing.Size(100, 26)
        Me.txtQR.TabIndex = 1
        '
        'listQR
        '
        Me.listQR.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.listQR.FormattingEnabled = True
        Me.listQR.ItemHeight = 19
        Me.listQR.Location = New System.Drawing.Point(-1, 120)
        Me.listQR.Name = "listQR"
        Me.listQR.Size = New System.Drawing.Size(100, 23)
        Me.listQR.TabIndex = 0
        '
        'btnDataLoad
        '
        Me.btnDataLoad.Image = My.Resources.Resources.btn_f1
        Me.btnDataLoad.Location = New System.Drawing.Point(3, 36)
        Me.btnDataLoad.Name = "btnDataLoad"
        Me.btnDataLoad.Size = New System.Drawing.Size(35, 28)
        Me.btnDataLoad.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnDataLoad, "リストへのデータ読込み")
        Me.btnDataLoad.UseVisualStyleBackColor = True
        '
        'grpRiv
        '
        Me.grpRiv.Controls.Add(Me.btn_RivIn)
        Me.grpRiv.Controls.Add(Me.btn_RivCl)
        Me.grpRiv.Controls.Add(Me.btn_RivEn)
        Me.grpRiv.Controls.Add(Me.txtRiv)
        Me.grpRiv.ForeColor = System.Drawing.Color.Maroon
        Me.grpRiv.Location = New System.Drawing.Point(9, 102)
        Me.grpRiv.Name = "grpRiv"
        Me.grpRiv.Size = New System.Drawing.Size(333, 91)
        Me.grpRiv.TabIndex = 13
        Me.grpRiv.TabStop = False
        Me.grpRiv.Text = "修正"
        Me.grpRiv.Visible = False
        '
        'btn_RivIn
        '
        Me.btn_RivIn.Location = New System.Drawing.Point(81, 50)
        Me.btn_RivIn.Name = "btn_RivIn"
        Me.btn_RivIn.Size = New System.Drawing.Size(67, 28)
        Me.btn_RivIn.TabIndex = 14
        Me.btn_RivIn.Text = "挿入"
        Me.btn_RivIn.UseVisualStyleBackColor = True
        '
        'btn_RivCl
        '
        Me.btn_RivCl.Location = New System.Drawing.Point(154, 50)
        Me.btn_RivCl.Name = "btn_RivCl"
        Me.btn_RivCl.Size = New System.Drawing.Size(69, 28)
        Me.btn_RivCl.TabIndex = 12
        Me.btn_RivCl.Text = "閉じる"
        Me.btn_RivCl.UseVisualStyleBackColor = True
        '
        'btn_RivEn
        '
        Me.btn_RivEn.Location = New System.Drawing.Point(6, 50)
        Me.btn_RivEn.Name = "btn_RivEn"
        Me.btn_RivEn.Size = New System.Drawing.Size(69, 28)
        Me.btn_RivEn.TabIndex = 11
        Me.btn_RivEn.Text = "上書き"
        Me.btn_RivEn.UseVisualStyleBackColor = True
        '
        'txtRiv
        '
        Me.txtRiv.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRiv.Location = New System.Drawing.Point(6, 18)
        Me.txtRiv.Name = "txtRiv"
        Me.txtRiv.Size = New System.Drawing.Size(75, 26)
        Me.txtRiv.TabIndex = 2
        '
        'grpOP2
        '
        Me.grpOP2.Controls.Add(Me.btnFont)
        Me.grpOP2.Controls.Add(Me.grpEnter)
        Me.grpOP2.Controls.Add(Me.chkDrawTxt)
        Me.grpOP2.Controls.Add(Me.Label13)
        Me.grpOP2.Controls.Add(Me.Label17)
        Me.grpOP2.Controls.Add(Me.txtOP52)
        Me.grpOP2.Controls.Add(Me.txtOP51)
        Me.grpOP2.Controls.Add(Me.Label15)
        Me.grpOP2.Controls.Add(Me.txtOP42)
        Me.grpOP2.Controls.Add(Me.txtOP41)
        Me.grpOP2.Controls.Add(Me.Label16)
        Me.grpOP2.Controls.Add(Me.txtOP32)
        Me.grpOP2.Controls.Add(Me.txtOP31)
        Me.grpOP2.Controls.Add(Me.Label14)
        Me.grpOP2.Controls.Add(Me.txtOP72)
        Me.grpOP2.Controls.Add(Me.txtOP71)
        Me.grpOP2.Controls.Add(Me.Label12)
        Me.grpOP2.Controls.Add(Me.txtOP62)
        Me.grpOP2.Controls.Add(Me.txtOP61)
        Me.grpOP2.Controls.Add(Me.Label11)
        Me.grpOP2.Controls.Add(Me.txtOP22)
        Me.grpOP2.Controls.Add(Me.txtOP21)
        Me.grpOP2.Controls.Add(Me.Label10)
        Me.grpOP2.Controls.Add(Me.Label9)
        Me.grpOP2.Controls.Add(Me.Label8)
        Me.grpOP2.Controls.Add(Me.txtOP12)
        Me.grpOP2.Controls.Add(Me.txtOP11)
        Me.grpOP2.Controls.Add(Me.Label7)
        Me.grpOP2.Controls.Add(Me.btnOP2Save)
        Me.grpOP2.Controls.Add(Me.btnOP2Close)
        Me.grpOP2.Controls.Add(Me.chkOP4)
        Me.grpOP2.Controls.Add(Me.chkOP3)
        Me.grpOP2.Controls.Add(Me.chkOP2)
        Me.grpOP2.Controls.Add(Me.chkOP1)
        Me.grpOP2.ForeColor = System.Drawing.Color.Maroon
        Me.grpOP2.Location = New System.Drawing.Point(15, 255)
        Me.grpOP2.Name = "grpOP2"
        Me.grpOP2.Size = New System.Drawing.Size(69, 56)
        Me.grpOP2.TabIndex = 12
        Me.grpOP2.TabStop = False
        Me.grpOP2.Text = "一般設定"
        Me.grpOP2.Visible = False
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(259, 46)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(90, 28)
        Me.btnFont.TabIndex = 37
        Me.btnFont.Text = "フォント設定"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'grpEnter
        '
        Me.grpEnter.Controls.Add(Me.Label18)
        Me.grpEnter.Controls.Add(Me.txtEnterFont)
        Me.grpEnter.Controls.Add(Me.rdEnter2)
        Me.grpEnter.Controls.Add(Me.rdEnter1)
        Me.grpEnter.Controls.Add(Me.txtEnterLen)
        Me.grpEnter.Location = New System.Drawing.Point(242, 209)
        Me.grpEnter.Name = "grpEnter"
        Me.grpEnter.Size = New System.Drawing.Size(223, 81)
        Me.grpEnter.TabIndex = 38
        Me.grpEnter.TabStop = False
        Me.grpEnter.Text = "折り返しの設定"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(28, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(173, 11)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "折り返し記号は表示されません"
        '
        'txtEnterFont
        '
        Me.txtEnterFont.Location = New System.Drawing.Point(160, 40)
        Me.txtEnterFont.Name = "txtEnterFont"
        Me.txtEnterFont.Size = New System.Drawing.Size(41, 19)
        Me.txtEnterFont.TabIndex = 15
        Me.txtEnterFont.Text = ","
        '
        'rdEnter2
        '
        Me.rdEnter2.AutoSize = True
        Me.rdEnter2.Location = New System.Drawing.Point(11, 43)
        Me.rdEnter2.Name = "rdEnter2"
        Me.rdEnter2.Size = New System.Drawing.Size(131, 16)
        Me.rdEnter2.TabIndex = 14
        Me.rdEnter2.Text = "折り返し記号を設定"
        Me.rdEnter2.UseVisualStyleBackColor = True
        '
        'rdEnter1
        '
        Me.rdEnter1.AutoSize = True
        Me.rdEnter1.Checked = True
        Me.rdEnter1.Location = New System.Drawing.Point(11, 18)
        Me.rdEnter1.Name = "rdEnter1"
        Me.rdEnter1.Size = New System.Drawing.Size(143, 16)
        Me.rdEnter1.TabIndex = 13
        Me.rdEnter1.TabStop = True
        Me.rdEnter1.Text = "指定文字数で折り返す"
        Me.rdEnter1.UseVisualStyleBackColor = True
        '
        'txtEnterLen
        '
        Me.txtEnterLen.Location = New System.Drawing.Point(160, 17)
        Me.txtEnterLen.Name = "txtEnterLen"
        Me.txtEnterLen.Size = New System.Drawing.Size(41, 19)
        Me.txtEnterLen.TabIndex = 12
        Me.txtEnterLen.Text = "10"
        '
        'chkDrawTxt
        '
        Me.chkDrawTxt.AutoSize = True
        Me.chkDrawTxt.Checked = True
        Me.chkDrawTxt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDrawTxt.Location = New System.Drawing.Point(253, 157)
        Me.chkDrawTxt.Name = "chkDrawTxt"
        Me.chkDrawTxt.Size = New System.Drawing.Size(120, 16)
        Me.chkDrawTxt.TabIndex = 37
        Me.chkDrawTxt.Text = "QRテキストを表示"
        Me.chkDrawTxt.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(425, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "上限"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(369, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "下限"
        '
        'txtOP52
        '
        Me.txtOP52.Location = New System.Drawing.Point(188, 183)
        Me.txtOP52.Name = "txtOP52"
        Me.txtOP52.Size = New System.Drawing.Size(41, 19)
        Me.txtOP52.TabIndex = 34
        Me.txtOP52.Text = "0"
        '
        'txtOP51
        '
        Me.txtOP51.Location = New System.Drawing.Point(130, 183)
        Me.txtOP51.Name = "txtOP51"
        Me.txtOP51.Size = New System.Drawing.Size(41, 19)
        Me.txtOP51.TabIndex = 33
        Me.txtOP51.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(26, 187)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "余白左右"
        '
        'txtOP42
        '
        Me.txtOP42.Location = New System.Drawing.Point(188, 161)
        Me.txtOP42.Name = "txtOP42"
        Me.txtOP42.Size = New System.Drawing.Size(41, 19)
        Me.txtOP42.TabIndex = 31
        Me.txtOP42.Text = "0"
        '
        'txtOP41
        '
        Me.txtOP41.Location = New System.Drawing.Point(130, 161)
        Me.txtOP41.Name = "txtOP41"
        Me.txtOP41.Size = New System.Drawing.Size(41, 19)
        Me.txtOP41.TabIndex = 30
        Me.txtOP41.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(26, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "余白上下"
        '
        'txtOP32
        '
        Me.txtOP32.Location = New System.Drawing.Point(188, 138)
        Me.txtOP32.Name = "txtOP32"
        Me.txtOP32.Size = New System.Drawing.Size(41, 19)
        Me.txtOP32.TabIndex = 25
        Me.txtOP32.Text = "0"
        '
        'txtOP31
        '
        Me.txtOP31.Location = New System.Drawing.Point(130, 138)
        Me.txtOP31.Name = "txtOP31"
        Me.txtOP31.Size = New System.Drawing.Size(41, 19)
        Me.txtOP31.TabIndex = 24
        Me.txtOP31.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(26, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "間隔縦"
        '
        'txtOP72
        '
        Me.txtOP72.Location = New System.Drawing.Point(418, 116)
        Me.txtOP72.Name = "txtOP72"
        Me.txtOP72.Size = New System.Drawing.Size(41, 19)
        Me.txtOP72.TabIndex = 22
        Me.txtOP72.Text = "0"
        '
        'txtOP71
        '
        Me.txtOP71.Location = New System.Drawing.Point(360, 116)
        Me.txtOP71.Name = "txtOP71"
        Me.txtOP71.Size = New System.Drawing.Size(41, 19)
        Me.txtOP71.TabIndex = 21
        Me.txtOP71.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(262, 119)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "テキスト位置縦"
        '
        'txtOP62
        '
        Me.txtOP62.Location = New System.Drawing.Point(418, 94)
        Me.txtOP62.Name = "txtOP62"
        Me.txtOP62.Size = New System.Drawing.Size(41, 19)
        Me.txtOP62.TabIndex = 19
        Me.txtOP62.Text = "0"
        '
        'txtOP61
        '
        Me.txtOP61.Location = New System.Drawing.Point(360, 94)
        Me.txtOP61.Name = "txtOP61"
        Me.txtOP61.Size = New System.Drawing.Size(41, 19)
        Me.txtOP61.TabIndex = 18
        Me.txtOP61.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(262, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 12)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "テキスト位置横"
        '
        'txtOP22
        '
        Me.txtOP22.Location = New System.Drawing.Point(188, 116)
        Me.txtOP22.Name = "txtOP22"
        Me.txtOP22.Size = New System.Drawing.Size(41, 19)
        Me.txtOP22.TabIndex = 16
        Me.txtOP22.Text = "0"
        '
        'txtOP21
        '
        Me.txtOP21.Location = New System.Drawing.Point(130, 116)
        Me.txtOP21.Name = "txtOP21"
        Me.txtOP21.Size = New System.Drawing.Size(41, 19)
        Me.txtOP21.TabIndex = 15
        Me.txtOP21.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(26, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "間隔横"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(198, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "上限"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(142, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "下限"
        '
        'txtOP12
        '
        Me.txtOP12.Location = New System.Drawing.Point(188, 94)
        Me.txtOP12.Name = "txtOP12"
        Me.txtOP12.Size = New System.Drawing.Size(41, 19)
        Me.txtOP12.TabIndex = 11
        Me.txtOP12.Text = "0"
        '
        'txtOP11
        '
        Me.txtOP11.Location = New System.Drawing.Point(130, 94)
        Me.txtOP11.Name = "txtOP11"
        Me.txtOP11.Size = New System.Drawing.Size(41, 19)
        Me.txtOP11.TabIndex = 10
        Me.txtOP11.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(26, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "QRの大きさ"
        '
        'btnOP2Save
        '
        Me.btnOP2Save.Location = New System.Drawing.Point(20, 260)
        Me.btnOP2Save.Name = "btnOP2Save"
        Me.btnOP2Save.Size = New System.Drawing.Size(75, 28)
        Me.btnOP2Save.TabIndex = 8
        Me.btnOP2Save.Text = "保存"
        Me.btnOP2Save.UseVisualStyleBackColor = True
        '
        'btnOP2Close
        '
        Me.btnOP2Close.Location = New System.Drawing.Point(101, 260)
        Me.btnOP2Close.Name = "btnOP2Close"
        Me.btnOP2Close.Size = New System.Drawing.Size(75, 28)
        Me.btnOP2Close.TabIndex = 7
        Me.btnOP2Close.Text = "閉じる"
        Me.btnOP2Close.UseVisualStyleBackColor = True
        '
        'chkOP4
        '
        Me.chkOP4.AutoSize = True
        Me.chkOP4.Checked = True
        Me.chkOP4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOP4.Location = New System.Drawing.Point(253, 184)
        Me.chkOP4.Name = "chkOP4"
        Me.chkOP4.Size = New System.Drawing.Size(192, 16)
        Me.chkOP4.TabIndex = 3
        Me.chkOP4.Text = "テキストを折り返して表示する"
        Me.chkOP4.UseVisualStyleBackColor = True
        '
        'chkOP3
        '
        Me.chkOP3.AutoSize = True
        Me.chkOP3.Checked = True
        Me.chkOP3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOP3.Location = New System.Drawing.Point(218, 24)
        Me.chkOP3.Name = "chkOP3"
        Me.chkOP3.Size = New System.Drawing.Size(156, 16)
        Me.chkOP3.TabIndex = 2
        Me.chkOP3.Text = "変更時QRを自動描写する"
        Me.chkOP3.UseVisualStyleBackColor = True
        '
        'chkOP2
        '
        Me.chkOP2.AutoSize = True
        Me.chkOP2.Checked = True
        Me.chkOP2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOP2.Location = New System.Drawing.Point(15, 46)
        Me.chkOP2.Name = "chkOP2"
        Me.chkOP2.Size = New System.Drawing.Size(156, 16)
        Me.chkOP2.TabIndex = 1
        Me.chkOP2.Text = "データを先頭に追加する"
        Me.chkOP2.UseVisualStyleBackColor = True
        '
        'chkOP1
        '
        Me.chkOP1.AutoSize = True
        Me.chkOP1.Checked = True
        Me.chkOP1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOP1.Location = New System.Drawing.Point(15, 24)
        Me.chkOP1.Name = "chkOP1"
        Me.chkOP1.Size = New System.Drawing.Size(168, 16)
        Me.chkOP1.TabIndex = 0
        Me.chkOP1.Text = "重複データをブロックする"
        Me.chkOP1.UseVisualStyleBackColor = True
        '
        'grp_Prin
        '
        Me.grp_Prin.Controls.Add(Me.btnPrintClose)
        Me.grp_Prin.Controls.Add(Me.btnPreview)
        Me.grp_Prin.Controls.Add(Me.btnPrint)
        Me.grp_Prin.Controls.Add(Me.Label6)
        Me.grp_Prin.Controls.Add(Me.op_PRN_Pyoko)
        Me.grp_Prin.Controls.Add(Me.op_PRN_Ptate)
        Me.grp_Prin.Controls.Add(Me.GroupBox3)
        Me.grp_Prin.Controls.Add(Me.Label1)
        Me.grp_Prin.Controls.Add(Me.cmb_Psize)
        Me.grp_Prin.ForeColor = System.Drawing.Color.Maroon
        Me.grp_Prin.Location = New System.Drawing.Point(124, 253)
        Me.grp_Prin.Name = "grp_Prin"
        Me.grp_Prin.Size = New System.Drawing.Size(63, 92)
        Me.grp_Prin.TabIndex = 11
        Me.grp_Prin.TabStop = False
        Me.grp_Prin.Text = "印刷設定"
        Me.grp_Prin.Visible = False
        '
        'btnPrintClose
        '
        Me.btnPrintClose.Location = New System.Drawing.Point(116, 142)
        Me.btnPrintClose.Name = "btnPrintClose"
        Me.btnPrintClose.Size = New System.Drawing.Size(65, 28)
        Me.btnPrintClose.TabIndex = 11
        Me.btnPrintClose.Text = "閉じる"
        Me.btnPrintClose.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(6, 141)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(104, 28)
        Me.btnPreview.TabIndex = 10
        Me.btnPreview.Text = "印刷プレビュー"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(6, 108)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(104, 28)
        Me.btnPrint.TabIndex = 9
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "用紙の向き"
        '
        'op_PRN_Pyoko
        '
        Me.op_PRN_Pyoko.AutoSize = True
        Me.op_PRN_Pyoko.Location = New System.Drawing.Point(136, 72)
        Me.op_PRN_Pyoko.Name = "op_PRN_Pyoko"
        Me.op_PRN_Pyoko.Size = New System.Drawing.Size(35, 16)
        Me.op_PRN_Pyoko.TabIndex = 7
        Me.op_PRN_Pyoko.Text = "横"
        Me.op_PRN_Pyoko.UseVisualStyleBackColor = True
        '
        'op_PRN_Ptate
        '
        Me.op_PRN_Ptate.AutoSize = True
        Me.op_PRN_Ptate.Checked = True
        Me.op_PRN_Ptate.Location = New System.Drawing.Point(95, 72)
        Me.op_PRN_Ptate.Name = "op_PRN_Ptate"
        Me.op_PRN_Ptate.Size = New System.Drawing.Size(35, 16)
        Me.op_PRN_Ptate.TabIndex = 6
        Me.op_PRN_Ptate.TabStop = True
        Me.op_PRN_Ptate.Text = "縦"
        Me.op_PRN_Ptate.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnPrinSave)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txt_PRN_MB)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_PRN_MT)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txt_PRN_MR)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txt_PRN_ML)
        Me.GroupBox3.Location = New System.Drawing.Point(190, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(83, 151)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "余白設定"
        '
        'btnPrinSave
        '
        Me.btnPrinSave.Location = New System.Drawing.Point(13, 117)
        Me.btnPrinSave.Name = "btnPrinSave"
        Me.btnPrinSave.Size = New System.Drawing.Size(61, 28)
        Me.btnPrinSave.TabIndex = 12
        Me.btnPrinSave.Text = "保存"
        Me.btnPrinSave.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "下"
        '
        'txt_PRN_MB
        '
        Me.txt_PRN_MB.Location = New System.Drawing.Point(34, 95)
        Me.txt_PRN_MB.Name = "txt_PRN_MB"
        Me.txt_PRN_MB.Size = New System.Drawing.Size(33, 19)
        Me.txt_PRN_MB.TabIndex = 10
        Me.txt_PRN_MB.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "上"
        '
        'txt_PRN_MT
        '
        Me.txt_PRN_MT.Location = New System.Drawing.Point(34, 70)
        Me.txt_PRN_MT.Name = "txt_PRN_MT"
        Me.txt_PRN_MT.Size = New System.Drawing.Size(33, 19)
        Me.txt_PRN_MT.TabIndex = 8
        Me.txt_PRN_MT.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "右"
        '
        'txt_PRN_MR
        '
        Me.txt_PRN_MR.Location = New System.Drawing.Point(34, 45)
        Me.txt_PRN_MR.Name = "txt_PRN_MR"
        Me.txt_PRN_MR.Size = New System.Drawing.Size(33, 19)
        Me.txt_PRN_MR.TabIndex = 6
        Me.txt_PRN_MR.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "左"
        '
        'txt_PRN_ML
        '
        Me.txt_PRN_ML.Location = New System.Drawing.Point(34, 20)
        Me.txt_PRN_ML.Name = "txt_PRN_ML"
        Me.txt_PRN_ML.Size = New System.Drawing.Size(33, 19)
        Me.txt_PRN_ML.TabIndex = 4
        Me.txt_PRN_ML.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(106, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "用紙サイズ"
        '
        'cmb_Psize
        '
        Me.cmb_Psize.FormattingEnabled = True
        Me.cmb_Psize.Location = New System.Drawing.Point(6, 46)
        Me.cmb_Psize.Name = "cmb_Psize"
        Me.cmb_Psize.Size = New System.Drawing.Size(165, 20)
        Me.cmb_Psize.TabIndex = 0
        '
        'grpRivision
        '
        Me.grpRivision.Controls.Add(Me.btnRivEnd)
        Me.grpRivision.Controls.Add(Me.btnRivPart)
        Me.grpRivision.Controls.Add(Me.btnRivision2)
        Me.grpRivision.Controls.Add(Me.btnRivision1)
        Me.grpRivision.Controls.Add(Me.txtRivision1)
        Me.grpRivision.Controls.Add(Me.listRivision)
        Me.grpRivision.ForeColor = System.Drawing.Color.Maroon
        Me.grpRivision.Location = New System.Drawing.Point(203, 255)
        Me.grpRivision.Name = "grpRivision"
        Me.grpRivision.Size = New System.Drawing.Size(62, 87)
        Me.grpRivision.TabIndex = 1
        Me.grpRivision.TabStop = False
        Me.grpRivision.Text = "修正"
        Me.grpRivision.Visible = False
        '
        'btnRivEnd
        '
        Me.btnRivEnd.Location = New System.Drawing.Point(319, 16)
        Me.btnRivEnd.Name = "btnRivEnd"
        Me.btnRivEnd.Size = New System.Drawing.Size(75, 32)
        Me.btnRivEnd.TabIndex = 7
        Me.btnRivEnd.Text = "修正終了"
        Me.btnRivEnd.UseVisualStyleBackColor = True
        '
        'btnRivPart
        '
        Me.btnRivPart.Location = New System.Drawing.Point(6, 52)
        Me.btnRivPart.Name = "btnRivPart"
        Me.btnRivPart.Size = New System.Drawing.Size(75, 28)
        Me.btnRivPart.TabIndex = 6
        Me.btnRivPart.Text = "部位修正"
        Me.btnRivPart.UseVisualStyleBackColor = True
        '
        'btnRivision2
        '
        Me.btnRivision2.Location = New System.Drawing.Point(164, 16)
        Me.btnRivision2.Name = "btnRivision2"
        Me.btnRivision2.Size = New System.Drawing.Size(152, 32)
        Me.btnRivision2.TabIndex = 3
        Me.btnRivision2.Text = "選択部位を全品修正"
        Me.btnRivision2.UseVisualStyleBackColor = True
        '
        'btnRivision1
        '
        Me.btnRivision1.Location = New System.Drawing.Point(6, 16)
        Me.btnRivision1.Name = "btnRivision1"
        Me.btnRivision1.Size = New System.Drawing.Size(152, 32)
        Me.btnRivision1.TabIndex = 2
        Me.btnRivision1.Text = "全部位を単品修正"
        Me.btnRivision1.UseVisualStyleBackColor = True
        '
        'txtRivision1
        '
        Me.txtRivision1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRivision1.Location = New System.Drawing.Point(86, 54)
        Me.txtRivision1.Name = "txtRivision1"
        Me.txtRivision1.Size = New System.Drawing.Size(100, 26)
        Me.txtRivision1.TabIndex = 1
        '
        'listRivision
        '
        Me.listRivision.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.listRivision.FormattingEnabled = True
        Me.listRivision.ItemHeight = 19
        Me.listRivision.Location = New System.Drawing.Point(6, 89)
        Me.listRivision.Name = "listRivision"
        Me.listRivision.Size = New System.Drawing.Size(57, 23)
        Me.listRivision.TabIndex = 0
        '
        'picQR
        '
        Me.picQR.BackColor = System.Drawing.Color.White
        Me.picQR.Location = New System.Drawing.Point(3, 46)
        Me.picQR.Name = "picQR"
        Me.picQR.Size = New System.Drawing.Size(100, 50)
        Me.picQR.TabIndex = 0
        Me.picQR.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 537)
        Me.Controls.Add(Me.Split1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Main"
        Me.Text = "QR坊主 Ver1.1"
        Me.Split1.Panel1.ResumeLayout(False)
        Me.Split1.Panel2.ResumeLayout(False)
        Me.Split1.ResumeLayout(False)
        Me.grpOPDraw.ResumeLayout(False)
        Me.grpOPDraw.PerformLayout()
        CType(Me.trOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Split2.Panel1.ResumeLayout(False)
        Me.Split2.Panel1.PerformLayout()
        Me.Split2.Panel2.ResumeLayout(False)
        Me.Split2.ResumeLayout(False)
        Me.grpRiv.ResumeLayout(False)
        Me.grpRiv.PerformLayout()
        Me.grpOP2.ResumeLayout(False)
        Me.grpOP2.PerformLayout()
        Me.grpEnter.ResumeLayout(False)
        Me.grpEnter.PerformLayout()
        Me.grp_Prin.ResumeLayout(False)
        Me.grp_Prin.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpRivision.ResumeLayout(False)
        Me.grpRivision.PerformLayout()
        CType(Me.picQR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Split1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Split2 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtQR As System.Windows.Forms.TextBox
    Friend WithEvents listQR As System.Windows.Forms.ListBox
    Friend WithEvents grpRivision As System.Windows.Forms.GroupBox
    Friend WithEvents btnRivision2 As System.Windows.Forms.Button
    Friend WithEvents btnRivision1 As System.Windows.Forms.Button
    Friend WithEvents txtRivision1 As System.Windows.Forms.TextBox
    Friend WithEvents listRivision As System.Windows.Forms.ListBox
    Friend WithEvents picQR As System.Windows.Forms.PictureBox
    Friend WithEvents lbQRcount As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnRiv As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDataLoad As System.Windows.Forms.Button
    Friend WithEvents btnRivPart As System.Windows.Forms.Button
    Friend WithEvents btnRivEnd As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRetQR As System.Windows.Forms.Button
    Friend WithEvents btnNextQR As System.Windows.Forms.Button
    Friend WithEvents btnDataSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnOP1open As System.Windows.Forms.Button
    Friend WithEvents grpOPDraw As System.Windows.Forms.GroupBox
    Friend WithEvents btnOPClose As System.Windows.Forms.Button
    Friend WithEvents btnOp1Save As System.Windows.Forms.Button
    Friend WithEvents rdLargeXY As System.Windows.Forms.RadioButton
    Friend WithEvents rdMGUB As System.Windows.Forms.RadioButton
    Friend WithEvents rdYsend As System.Windows.Forms.RadioButton
    Friend WithEvents rdXsend As System.Windows.Forms.RadioButton
    Friend WithEvents rdTxtY As System.Windows.Forms.RadioButton
    Friend WithEvents rdTxtX As System.Windows.Forms.RadioButton
    Friend WithEvents rdMGRL As System.Windows.Forms.RadioButton
    Friend WithEvents trOP As System.Windows.Forms.TrackBar
    Friend WithEvents txtPage As System.Windows.Forms.TextBox
    Friend WithEvents grp_Prin As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb_Psize As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_PRN_MR As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_PRN_ML As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_PRN_MB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_PRN_MT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents op_PRN_Pyoko As System.Windows.Forms.RadioButton
    Friend WithEvents op_PRN_Ptate As System.Windows.Forms.RadioButton
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrintClose As System.Windows.Forms.Button
    Friend WithEvents btnPrintOpen As System.Windows.Forms.Button
    Friend WithEvents btnPrinSave As System.Windows.Forms.Button
    Friend WithEvents grpOP2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOP1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOP2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOP2Close As System.Windows.Forms.Button
    Friend WithEvents chkOP4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOP3 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOP2 As System.Windows.Forms.Button
    Friend WithEvents btnOP2Save As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOP12 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP11 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtOP72 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP71 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOP62 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP61 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOP22 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP21 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOP32 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP31 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOP52 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP51 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOP42 As System.Windows.Forms.TextBox
    Friend WithEvents txtOP41 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents rdFontSize As System.Windows.Forms.RadioButton
    Friend WithEvents grpEnter As System.Windows.Forms.GroupBox
    Friend WithEvents txtEnterLen As System.Windows.Forms.TextBox
    Friend WithEvents chkDrawTxt As System.Windows.Forms.CheckBox
    Friend WithEvents txtEnterFont As System.Windows.Forms.TextBox
    Friend WithEvents rdEnter2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdEnter1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnRivsion As System.Windows.Forms.Button
    Friend WithEvents grpRiv As System.Windows.Forms.GroupBox
    Friend WithEvents btn_RivEn As System.Windows.Forms.Button
    Friend WithEvents txtRiv As System.Windows.Forms.TextBox
    Friend WithEvents btn_RivCl As System.Windows.Forms.Button
    Friend WithEvents btn_RivIn As System.Windows.Forms.Button
    Friend WithEvents lbSel As System.Windows.Forms.Label
    Friend WithEvents lbFileName As System.Windows.Forms.Label

End Class
