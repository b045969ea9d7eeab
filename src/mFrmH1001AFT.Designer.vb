Partial Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.Tab顧客 = New System.Windows.Forms.TabControl()
        Me.tabMain = New System.Windows.Forms.TabPage()
        Me.TabPageMain1 = New H1001AFT.TabPageMain()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.TabPageInfo1 = New H1001AFT.TabPageInfo()
        Me.tabUrikakePoint = New System.Windows.Forms.TabPage()
        Me.TabPageUrikakePoint1 = New H1001AFT.TabPageUrikakePoint()
        Me.tabFamily = New System.Windows.Forms.TabPage()
        Me.TabPageFamily1 = New H1001AFT.TabPageFamily()
        Me.tabOthers = New System.Windows.Forms.TabPage()
        Me.TabPageOthers1 = New H1001AFT.TabPageOthers()
        Me.FrmKey = New System.Windows.Forms.GroupBox()
        Me.lbl削除日 = New System.Windows.Forms.Label()
        Me.lbl最終買上日 = New System.Windows.Forms.Label()
        Me.lbl登録日 = New System.Windows.Forms.Label()
        Me.txt削除日 = New NnsTextBox.NnsTextBox()
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox()
        Me.txt登録日 = New NnsTextBox.NnsTextBox()
        Me.txt顧客コード = New NnsTextBox.NnsTextBox()
        Me.lbl顧客コード = New System.Windows.Forms.Label()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NnsTextBox1 = New NnsTextBox.NnsTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NnsTextBox2 = New NnsTextBox.NnsTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NnsTextBox3 = New NnsTextBox.NnsTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NnsTextBox4 = New NnsTextBox.NnsTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NnsTextBox5 = New NnsTextBox.NnsTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NnsTextBox6 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox7 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox8 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox9 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox10 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox11 = New NnsTextBox.NnsTextBox()
        Me.NnsTextBox12 = New NnsTextBox.NnsTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.Tab顧客.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.tabUrikakePoint.SuspendLayout()
        Me.tabFamily.SuspendLayout()
        Me.tabOthers.SuspendLayout()
        Me.FrmKey.SuspendLayout()
        Me.SuspendLayout()
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        '
        'Tab顧客
        '
        Me.Tab顧客.Controls.Add(Me.tabMain)
        Me.Tab顧客.Controls.Add(Me.tabInfo)
        Me.Tab顧客.Controls.Add(Me.tabUrikakePoint)
        Me.Tab顧客.Controls.Add(Me.tabFamily)
        Me.Tab顧客.Controls.Add(Me.tabOthers)
        Me.Tab顧客.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab顧客.ItemSize = New System.Drawing.Size(200, 24)
        Me.Tab顧客.Location = New System.Drawing.Point(0, 188)
        Me.Tab顧客.Name = "Tab顧客"
        Me.Tab顧客.SelectedIndex = 0
        Me.Tab顧客.Size = New System.Drawing.Size(1012, 431)
        Me.Tab顧客.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab顧客.TabIndex = 0
        Me.Tab顧客.TabStop = False
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPageMain1)
        Me.tabMain.Location = New System.Drawing.Point(4, 28)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.Size = New System.Drawing.Size(1004, 399)
        Me.tabMain.TabIndex = 4
        Me.tabMain.Text = "メイン"
        Me.tabMain.UseVisualStyleBackColor = True
        '
        'TabPageMain1
        '
        Me.TabPageMain1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageMain1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageMain1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPageMain1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageMain1.Name = "TabPageMain1"
        Me.TabPageMain1.Size = New System.Drawing.Size(1004, 399)
        Me.TabPageMain1.TabIndex = 0
        Me.TabPageMain1.Txt顧客名Text = ""
        '
        'tabInfo
        '
        Me.tabInfo.Controls.Add(Me.TabPageInfo1)
        Me.tabInfo.Location = New System.Drawing.Point(4, 28)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Size = New System.Drawing.Size(1004, 399)
        Me.tabInfo.TabIndex = 5
        Me.tabInfo.Text = "情報"
        Me.tabInfo.UseVisualStyleBackColor = True
        '
        'TabPageInfo1
        '
        Me.TabPageInfo1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageInfo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPageInfo1.FreeSelection = Nothing
        Me.TabPageInfo1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageInfo1.Name = "TabPageInfo1"
        Me.TabPageInfo1.Size = New System.Drawing.Size(1004, 399)
        Me.TabPageInfo1.TabIndex = 0
        Me.TabPageInfo1.Txt顧客名Text = ""
        '
        'tabUrikakePoint
        '
        Me.tabUrikakePoint.Controls.Add(Me.TabPageUrikakePoint1)
        Me.tabUrikakePoint.Location = New System.Drawing.Point(4, 28)
        Me.tabUrikakePoint.Name = "tabUrikakePoint"
        Me.tabUrikakePoint.Size = New System.Drawing.Size(1004, 399)
        Me.tabUrikakePoint.TabIndex = 6
        Me.tabUrikakePoint.Text = "売掛・ポイント"
        Me.tabUrikakePoint.UseVisualStyleBackColor = True
        '
        'TabPageUrikakePoint1
        '
        Me.TabPageUrikakePoint1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageUrikakePoint1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPageUrikakePoint1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageUrikakePoint1.Name = "TabPageUrikakePoint1"
        Me.TabPageUrikakePoint1.Size = New System.Drawing.Size(1004, 399)
        Me.TabPageUrikakePoint1.TabIndex = 0
        Me.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = 0
        Me.TabPageUrikakePoint1.Txt最終ポイント時間Text = ""
        Me.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text = ""
        Me.TabPageUrikakePoint1.Txt顧客名Text = ""
        '
        'tabFamily
        '
        Me.tabFamily.Controls.Add(Me.TabPageFamily1)
        Me.tabFamily.Location = New System.Drawing.Point(4, 28)
        Me.tabFamily.Name = "tabFamily"
        Me.tabFamily.Size = New System.Drawing.Size(1004, 399)
        Me.tabFamily.TabIndex = 7
        Me.tabFamily.Text = "家族"
        Me.tabFamily.UseVisualStyleBackColor = True
        '
        'TabPageFamily1
        '
        Me.TabPageFamily1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageFamily1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPageFamily1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageFamily1.Name = "TabPageFamily1"
        Me.TabPageFamily1.Size = New System.Drawing.Size(1004, 399)
        Me.TabPageFamily1.TabIndex = 0
        Me.TabPageFamily1.Txt顧客名Text = ""
        '
        'tabOthers
        '
        Me.tabOthers.Controls.Add(Me.TabPageOthers1)
        Me.tabOthers.Location = New System.Drawing.Point(4, 28)
        Me.tabOthers.Name = "tabOthers"
        Me.tabOthers.Size = New System.Drawing.Size(1004, 399)
        Me.tabOthers.TabIndex = 8
        Me.tabOthers.Text = "その他"
        Me.tabOthers.UseVisualStyleBackColor = True
        '
        'TabPageOthers1
        '
        Me.TabPageOthers1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageOthers1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TabPageOthers1.Location = New System.Drawing.Point(0, 0)
        Me.TabPageOthers1.Name = "TabPageOthers1"
        Me.TabPageOthers1.Size = New System.Drawing.Size(1004, 399)
        Me.TabPageOthers1.TabIndex = 0
        Me.TabPageOthers1.Txt顧客名Text = ""
        '
        'FrmKey
        '
        Me.FrmKey.Controls.Add(Me.lbl削除日)
        Me.FrmKey.Controls.Add(Me.lbl最終買上日)
        Me.FrmKey.Controls.Add(Me.lbl登録日)
        Me.FrmKey.Controls.Add(Me.txt削除日)
        Me.FrmKey.Controls.Add(Me.txt最終買上日)
        Me.FrmKey.Controls.Add(Me.txt登録日)
        Me.FrmKey.Controls.Add(Me.txt顧客コード)
        Me.FrmKey.Controls.Add(Me.lbl顧客コード)
        Me.FrmKey.Location = New System.Drawing.Point(0, 88)
        Me.FrmKey.Name = "FrmKey"
        Me.FrmKey.Size = New System.Drawing.Size(1012, 99)
        Me.FrmKey.TabIndex = 1
        Me.FrmKey.TabStop = False
        '
        'lbl削除日
        '
        Me.lbl削除日.BackColor = System.Drawing.Color.Red
        Me.lbl削除日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl削除日.ForeColor = System.Drawing.Color.White
        Me.lbl削除日.Location = New System.Drawing.Point(885, 28)
        Me.lbl削除日.Name = "lbl削除日"
        Me.lbl削除日.Size = New System.Drawing.Size(93, 22)
        Me.lbl削除日.TabIndex = 57
        Me.lbl削除日.Text = "削除日"
        Me.lbl削除日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl最終買上日
        '
        Me.lbl最終買上日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl最終買上日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日.Location = New System.Drawing.Point(792, 28)
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.lbl最終買上日.TabIndex = 56
        Me.lbl最終買上日.Text = "最終買上日"
        Me.lbl最終買上日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl登録日
        '
        Me.lbl登録日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl登録日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日.Location = New System.Drawing.Point(699, 28)
        Me.lbl登録日.Name = "lbl登録日"
        Me.lbl登録日.Size = New System.Drawing.Size(93, 22)
        Me.lbl登録日.TabIndex = 46
        Me.lbl登録日.Text = "登録日"
        Me.lbl登録日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt削除日
        '
        Me.txt削除日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt削除日.HideSelection = False
        Me.txt削除日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt削除日.Location = New System.Drawing.Point(885, 54)
        Me.txt削除日.Name = "txt削除日"
        Me.txt削除日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt削除日.NnsDecimal = 0
        Me.txt削除日.NnsDefault = ""
        Me.txt削除日.NnsErrValue = False
        Me.txt削除日.NnsExitCheck = True
        Me.txt削除日.NnsFormat = "0000/00/00"
        Me.txt削除日.NnsMaxByte = 8
        Me.txt削除日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt削除日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt削除日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt削除日.NnsMsg = "入力は　日付 です。"
        Me.txt削除日.NnsNextFocus = True
        Me.txt削除日.NnsOnlyChar = ""
        Me.txt削除日.NnsSelAll = True
        Me.txt削除日.Nnsﾏｲﾅｽ = False
        Me.txt削除日.ReadOnly = True
        Me.txt削除日.Size = New System.Drawing.Size(93, 22)
        Me.txt削除日.TabIndex = 0
        Me.txt削除日.TabStop = False
        Me.txt削除日.Tag = "5"
        Me.txt削除日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終買上日
        '
        Me.txt最終買上日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終買上日.HideSelection = False
        Me.txt最終買上日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終買上日.Location = New System.Drawing.Point(792, 54)
        Me.txt最終買上日.Name = "txt最終買上日"
        Me.txt最終買上日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt最終買上日.NnsDecimal = 0
        Me.txt最終買上日.NnsDefault = ""
        Me.txt最終買上日.NnsErrValue = False
        Me.txt最終買上日.NnsExitCheck = True
        Me.txt最終買上日.NnsFormat = "0000/00/00"
        Me.txt最終買上日.NnsMaxByte = 8
        Me.txt最終買上日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt最終買上日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終買上日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt最終買上日.NnsMsg = "入力は　日付 です。"
        Me.txt最終買上日.NnsNextFocus = True
        Me.txt最終買上日.NnsOnlyChar = ""
        Me.txt最終買上日.NnsSelAll = True
        Me.txt最終買上日.Nnsﾏｲﾅｽ = False
        Me.txt最終買上日.ReadOnly = True
        Me.txt最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.txt最終買上日.TabIndex = 0
        Me.txt最終買上日.TabStop = False
        Me.txt最終買上日.Tag = "4"
        Me.txt最終買上日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt登録日
        '
        Me.txt登録日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日.HideSelection = False
        Me.txt登録日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登録日.Location = New System.Drawing.Point(699, 54)
        Me.txt登録日.Name = "txt登録日"
        Me.txt登録日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt登録日.NnsDecimal = 0
        Me.txt登録日.NnsDefault = ""
        Me.txt登録日.NnsErrValue = False
        Me.txt登録日.NnsExitCheck = True
        Me.txt登録日.NnsFormat = "0000/00/00"
        Me.txt登録日.NnsMaxByte = 8
        Me.txt登録日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt登録日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt登録日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.txt登録日.NnsMsg = "入力は　日付 です。"
        Me.txt登録日.NnsNextFocus = True
        Me.txt登録日.NnsOnlyChar = ""
        Me.txt登録日.NnsSelAll = True
        Me.txt登録日.Nnsﾏｲﾅｽ = False
        Me.txt登録日.ReadOnly = True
        Me.txt登録日.Size = New System.Drawing.Size(93, 22)
        Me.txt登録日.TabIndex = 0
        Me.txt登録日.TabStop = False
        Me.txt登録日.Tag = "3"
        Me.txt登録日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt顧客コード
        '
        Me.txt顧客コード.AcceptsReturn = True
        Me.txt顧客コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客コード.HideSelection = False
        Me.txt顧客コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客コード.Location = New System.Drawing.Point(178, 28)
        Me.txt顧客コード.MaxLength = 13
        Me.txt顧客コード.Name = "txt顧客コード"
        Me.txt顧客コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt顧客コード.NnsDecimal = 0
        Me.txt顧客コード.NnsDefault = ""
        Me.txt顧客コード.NnsErrValue = False
        Me.txt顧客コード.NnsExitCheck = True
        Me.txt顧客コード.NnsFormat = "#0"
        Me.txt顧客コード.NnsMaxByte = 13
        Me.txt顧客コード.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt顧客コード.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt顧客コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NML
        Me.txt顧客コード.NnsMsg = "入力は 1-9999999999999 です。"
        Me.txt顧客コード.NnsNextFocus = True
        Me.txt顧客コード.NnsOnlyChar = ""
        Me.txt顧客コード.NnsSelAll = True
        Me.txt顧客コード.Nnsﾏｲﾅｽ = False
        Me.txt顧客コード.Size = New System.Drawing.Size(116, 22)
        Me.txt顧客コード.TabIndex = 2
        Me.txt顧客コード.Tag = "2"
        Me.txt顧客コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl顧客コード
        '
        Me.lbl顧客コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客コード.Location = New System.Drawing.Point(12, 28)
        Me.lbl顧客コード.Name = "lbl顧客コード"
        Me.lbl顧客コード.Size = New System.Drawing.Size(160, 22)
        Me.lbl顧客コード.TabIndex = 47
        Me.lbl顧客コード.Text = "顧客コード :"
        Me.lbl顧客コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.LightGreen
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(1, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(230, 32)
        Me.lbl処理区分.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(261, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 20)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "1：既婚 2：未婚"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(261, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 20)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "1：女性 2：男性"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NnsTextBox1
        '
        Me.NnsTextBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox1.HideSelection = False
        Me.NnsTextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox1.Location = New System.Drawing.Point(665, 235)
        Me.NnsTextBox1.MaxLength = 10
        Me.NnsTextBox1.Name = "NnsTextBox1"
        Me.NnsTextBox1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox1.NnsDecimal = 0
        Me.NnsTextBox1.NnsDefault = ""
        Me.NnsTextBox1.NnsErrValue = False
        Me.NnsTextBox1.NnsExitCheck = True
        Me.NnsTextBox1.NnsFormat = "0000/00/00"
        Me.NnsTextBox1.NnsMaxByte = 8
        Me.NnsTextBox1.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox1.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox1.NnsNextFocus = True
        Me.NnsTextBox1.NnsOnlyChar = ""
        Me.NnsTextBox1.NnsSelAll = True
        Me.NnsTextBox1.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox1.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox1.TabIndex = 72
        Me.NnsTextBox1.Tag = "59"
        Me.NnsTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(507, 234)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 22)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "自由区分－６ :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox2
        '
        Me.NnsTextBox2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox2.HideSelection = False
        Me.NnsTextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox2.Location = New System.Drawing.Point(665, 199)
        Me.NnsTextBox2.MaxLength = 10
        Me.NnsTextBox2.Name = "NnsTextBox2"
        Me.NnsTextBox2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox2.NnsDecimal = 0
        Me.NnsTextBox2.NnsDefault = ""
        Me.NnsTextBox2.NnsErrValue = False
        Me.NnsTextBox2.NnsExitCheck = True
        Me.NnsTextBox2.NnsFormat = "0000/00/00"
        Me.NnsTextBox2.NnsMaxByte = 8
        Me.NnsTextBox2.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox2.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox2.NnsNextFocus = True
        Me.NnsTextBox2.NnsOnlyChar = ""
        Me.NnsTextBox2.NnsSelAll = True
        Me.NnsTextBox2.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox2.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox2.TabIndex = 70
        Me.NnsTextBox2.Tag = "59"
        Me.NnsTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(507, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 22)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "自由区分－５ :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox3
        '
        Me.NnsTextBox3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox3.HideSelection = False
        Me.NnsTextBox3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox3.Location = New System.Drawing.Point(665, 169)
        Me.NnsTextBox3.MaxLength = 10
        Me.NnsTextBox3.Name = "NnsTextBox3"
        Me.NnsTextBox3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox3.NnsDecimal = 0
        Me.NnsTextBox3.NnsDefault = ""
        Me.NnsTextBox3.NnsErrValue = False
        Me.NnsTextBox3.NnsExitCheck = True
        Me.NnsTextBox3.NnsFormat = "0000/00/00"
        Me.NnsTextBox3.NnsMaxByte = 8
        Me.NnsTextBox3.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox3.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox3.NnsNextFocus = True
        Me.NnsTextBox3.NnsOnlyChar = ""
        Me.NnsTextBox3.NnsSelAll = True
        Me.NnsTextBox3.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox3.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox3.TabIndex = 68
        Me.NnsTextBox3.Tag = "59"
        Me.NnsTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(507, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 22)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "自由区分－４ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox4
        '
        Me.NnsTextBox4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox4.HideSelection = False
        Me.NnsTextBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox4.Location = New System.Drawing.Point(665, 138)
        Me.NnsTextBox4.MaxLength = 10
        Me.NnsTextBox4.Name = "NnsTextBox4"
        Me.NnsTextBox4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox4.NnsDecimal = 0
        Me.NnsTextBox4.NnsDefault = ""
        Me.NnsTextBox4.NnsErrValue = False
        Me.NnsTextBox4.NnsExitCheck = True
        Me.NnsTextBox4.NnsFormat = "0000/00/00"
        Me.NnsTextBox4.NnsMaxByte = 8
        Me.NnsTextBox4.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox4.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox4.NnsNextFocus = True
        Me.NnsTextBox4.NnsOnlyChar = ""
        Me.NnsTextBox4.NnsSelAll = True
        Me.NnsTextBox4.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox4.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox4.TabIndex = 66
        Me.NnsTextBox4.Tag = "59"
        Me.NnsTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(507, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 22)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "自由区分－３ :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox5
        '
        Me.NnsTextBox5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox5.HideSelection = False
        Me.NnsTextBox5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox5.Location = New System.Drawing.Point(665, 104)
        Me.NnsTextBox5.MaxLength = 10
        Me.NnsTextBox5.Name = "NnsTextBox5"
        Me.NnsTextBox5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox5.NnsDecimal = 0
        Me.NnsTextBox5.NnsDefault = ""
        Me.NnsTextBox5.NnsErrValue = False
        Me.NnsTextBox5.NnsExitCheck = True
        Me.NnsTextBox5.NnsFormat = "0000/00/00"
        Me.NnsTextBox5.NnsMaxByte = 8
        Me.NnsTextBox5.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox5.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox5.NnsNextFocus = True
        Me.NnsTextBox5.NnsOnlyChar = ""
        Me.NnsTextBox5.NnsSelAll = True
        Me.NnsTextBox5.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox5.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox5.TabIndex = 64
        Me.NnsTextBox5.Tag = "59"
        Me.NnsTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(507, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 22)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "自由区分－２ :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NnsTextBox6
        '
        Me.NnsTextBox6.AcceptsReturn = True
        Me.NnsTextBox6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NnsTextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox6.HideSelection = False
        Me.NnsTextBox6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.NnsTextBox6.Location = New System.Drawing.Point(199, 18)
        Me.NnsTextBox6.MaxLength = 40
        Me.NnsTextBox6.Name = "NnsTextBox6"
        Me.NnsTextBox6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox6.NnsDecimal = 0
        Me.NnsTextBox6.NnsDefault = ""
        Me.NnsTextBox6.NnsErrValue = False
        Me.NnsTextBox6.NnsExitCheck = True
        Me.NnsTextBox6.NnsFormat = ""
        Me.NnsTextBox6.NnsMaxByte = 40
        Me.NnsTextBox6.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.FREE
        Me.NnsTextBox6.NnsMsg = "入力は全角20文字以内です。"
        Me.NnsTextBox6.NnsNextFocus = True
        Me.NnsTextBox6.NnsOnlyChar = ""
        Me.NnsTextBox6.NnsSelAll = True
        Me.NnsTextBox6.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox6.Size = New System.Drawing.Size(260, 22)
        Me.NnsTextBox6.TabIndex = 0
        Me.NnsTextBox6.TabStop = False
        Me.NnsTextBox6.Tag = "52"
        '
        'NnsTextBox7
        '
        Me.NnsTextBox7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox7.HideSelection = False
        Me.NnsTextBox7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox7.Location = New System.Drawing.Point(665, 72)
        Me.NnsTextBox7.MaxLength = 10
        Me.NnsTextBox7.Name = "NnsTextBox7"
        Me.NnsTextBox7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox7.NnsDecimal = 0
        Me.NnsTextBox7.NnsDefault = ""
        Me.NnsTextBox7.NnsErrValue = False
        Me.NnsTextBox7.NnsExitCheck = True
        Me.NnsTextBox7.NnsFormat = "0000/00/00"
        Me.NnsTextBox7.NnsMaxByte = 8
        Me.NnsTextBox7.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox7.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox7.NnsNextFocus = True
        Me.NnsTextBox7.NnsOnlyChar = ""
        Me.NnsTextBox7.NnsSelAll = True
        Me.NnsTextBox7.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox7.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox7.TabIndex = 52
        Me.NnsTextBox7.Tag = "59"
        Me.NnsTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox8
        '
        Me.NnsTextBox8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox8.HideSelection = False
        Me.NnsTextBox8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox8.Location = New System.Drawing.Point(234, 195)
        Me.NnsTextBox8.MaxLength = 10
        Me.NnsTextBox8.Name = "NnsTextBox8"
        Me.NnsTextBox8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox8.NnsDecimal = 0
        Me.NnsTextBox8.NnsDefault = ""
        Me.NnsTextBox8.NnsErrValue = False
        Me.NnsTextBox8.NnsExitCheck = True
        Me.NnsTextBox8.NnsFormat = "0000/00/00"
        Me.NnsTextBox8.NnsMaxByte = 8
        Me.NnsTextBox8.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NnsTextBox8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE
        Me.NnsTextBox8.NnsMsg = "入力は　日付 です。"
        Me.NnsTextBox8.NnsNextFocus = True
        Me.NnsTextBox8.NnsOnlyChar = ""
        Me.NnsTextBox8.NnsSelAll = True
        Me.NnsTextBox8.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox8.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox8.TabIndex = 51
        Me.NnsTextBox8.Tag = "58"
        Me.NnsTextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox9
        '
        Me.NnsTextBox9.AcceptsReturn = True
        Me.NnsTextBox9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox9.HideSelection = False
        Me.NnsTextBox9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox9.Location = New System.Drawing.Point(234, 167)
        Me.NnsTextBox9.MaxLength = 10
        Me.NnsTextBox9.Name = "NnsTextBox9"
        Me.NnsTextBox9.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox9.NnsDecimal = 0
        Me.NnsTextBox9.NnsDefault = ""
        Me.NnsTextBox9.NnsErrValue = False
        Me.NnsTextBox9.NnsExitCheck = True
        Me.NnsTextBox9.NnsFormat = "###,##0.00"
        Me.NnsTextBox9.NnsMaxByte = 8
        Me.NnsTextBox9.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.NnsTextBox9.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox9.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NML
        Me.NnsTextBox9.NnsMsg = "入力は 0-999999.99 です。"
        Me.NnsTextBox9.NnsNextFocus = True
        Me.NnsTextBox9.NnsOnlyChar = ""
        Me.NnsTextBox9.NnsSelAll = True
        Me.NnsTextBox9.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox9.Size = New System.Drawing.Size(79, 22)
        Me.NnsTextBox9.TabIndex = 50
        Me.NnsTextBox9.Tag = "57"
        Me.NnsTextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox10
        '
        Me.NnsTextBox10.AcceptsReturn = True
        Me.NnsTextBox10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox10.HideSelection = False
        Me.NnsTextBox10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox10.Location = New System.Drawing.Point(234, 136)
        Me.NnsTextBox10.MaxLength = 10
        Me.NnsTextBox10.Name = "NnsTextBox10"
        Me.NnsTextBox10.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox10.NnsDecimal = 0
        Me.NnsTextBox10.NnsDefault = ""
        Me.NnsTextBox10.NnsErrValue = False
        Me.NnsTextBox10.NnsExitCheck = True
        Me.NnsTextBox10.NnsFormat = "###,##0.00"
        Me.NnsTextBox10.NnsMaxByte = 8
        Me.NnsTextBox10.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.NnsTextBox10.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox10.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NML
        Me.NnsTextBox10.NnsMsg = "入力は 0-999999.99 です。"
        Me.NnsTextBox10.NnsNextFocus = True
        Me.NnsTextBox10.NnsOnlyChar = ""
        Me.NnsTextBox10.NnsSelAll = True
        Me.NnsTextBox10.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox10.Size = New System.Drawing.Size(21, 22)
        Me.NnsTextBox10.TabIndex = 49
        Me.NnsTextBox10.Tag = "56"
        Me.NnsTextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox11
        '
        Me.NnsTextBox11.AcceptsReturn = True
        Me.NnsTextBox11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox11.HideSelection = False
        Me.NnsTextBox11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox11.Location = New System.Drawing.Point(234, 103)
        Me.NnsTextBox11.MaxLength = 7
        Me.NnsTextBox11.Name = "NnsTextBox11"
        Me.NnsTextBox11.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox11.NnsDecimal = 0
        Me.NnsTextBox11.NnsDefault = ""
        Me.NnsTextBox11.NnsErrValue = False
        Me.NnsTextBox11.NnsExitCheck = True
        Me.NnsTextBox11.NnsFormat = "###,##0"
        Me.NnsTextBox11.NnsMaxByte = 6
        Me.NnsTextBox11.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NnsTextBox11.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox11.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NML
        Me.NnsTextBox11.NnsMsg = "入力は 0-999999 です。"
        Me.NnsTextBox11.NnsNextFocus = True
        Me.NnsTextBox11.NnsOnlyChar = ""
        Me.NnsTextBox11.NnsSelAll = True
        Me.NnsTextBox11.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox11.Size = New System.Drawing.Size(21, 22)
        Me.NnsTextBox11.TabIndex = 48
        Me.NnsTextBox11.Tag = "55"
        Me.NnsTextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NnsTextBox12
        '
        Me.NnsTextBox12.AcceptsReturn = True
        Me.NnsTextBox12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.NnsTextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NnsTextBox12.HideSelection = False
        Me.NnsTextBox12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NnsTextBox12.Location = New System.Drawing.Point(234, 72)
        Me.NnsTextBox12.MaxLength = 1
        Me.NnsTextBox12.Name = "NnsTextBox12"
        Me.NnsTextBox12.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.NnsTextBox12.NnsDecimal = 0
        Me.NnsTextBox12.NnsDefault = ""
        Me.NnsTextBox12.NnsErrValue = False
        Me.NnsTextBox12.NnsExitCheck = True
        Me.NnsTextBox12.NnsFormat = ""
        Me.NnsTextBox12.NnsMaxByte = 1
        Me.NnsTextBox12.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NnsTextBox12.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NnsTextBox12.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NML
        Me.NnsTextBox12.NnsMsg = "入力は 0,1 です。"
        Me.NnsTextBox12.NnsNextFocus = True
        Me.NnsTextBox12.NnsOnlyChar = ""
        Me.NnsTextBox12.NnsSelAll = True
        Me.NnsTextBox12.Nnsﾏｲﾅｽ = False
        Me.NnsTextBox12.Size = New System.Drawing.Size(90, 22)
        Me.NnsTextBox12.TabIndex = 47
        Me.NnsTextBox12.Tag = "54"
        Me.NnsTextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(507, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 22)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "自由区分－１ :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(76, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 22)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "ランク :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(76, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 22)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "地区 :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(76, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 22)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "結婚 :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(76, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 22)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "性別 :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(76, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 22)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "生年月日 :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(41, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 22)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "顧客名 :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 589)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(996, 24)
        Me.lblMemo1.TabIndex = 3
        Me.lblMemo1.Text = "店舗コードを入力してください　１－９９９"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mFrmH1001AFT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.FrmKey)
        Me.Controls.Add(Me.Tab顧客)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "mFrmH1001AFT"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "H1001AFT 顧客マスターメンテナンス"
        Me.Tab顧客.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tabInfo.ResumeLayout(False)
        Me.tabUrikakePoint.ResumeLayout(False)
        Me.tabFamily.ResumeLayout(False)
        Me.tabOthers.ResumeLayout(False)
        Me.FrmKey.ResumeLayout(False)
        Me.FrmKey.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
