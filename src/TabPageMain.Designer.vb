Partial Class TabPageMain
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows Form デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl履歴名前 = New System.Windows.Forms.Label()
        Me.lblDMコメント = New System.Windows.Forms.Label()
        Me.txt加入店 = New NnsTextBox.NnsTextBox()
        Me.txt住所２ = New NnsTextBox.NnsTextBox()
        Me.txt住所１ = New NnsTextBox.NnsTextBox()
        Me.txt郵便番号 = New NnsTextBox.NnsTextBox()
        Me.txt携帯番号 = New NnsTextBox.NnsTextBox()
        Me.txt電話番号 = New NnsTextBox.NnsTextBox()
        Me.txtカナ名 = New NnsTextBox.NnsTextBox()
        Me.txt顧客名 = New NnsTextBox.NnsTextBox()
        Me.txt履歴コード = New NnsTextBox.NnsTextBox()
        Me.lbl入会日 = New System.Windows.Forms.Label()
        Me.lbl加入店 = New System.Windows.Forms.Label()
        Me.lbl郵便番号 = New System.Windows.Forms.Label()
        Me.lbl住所１ = New System.Windows.Forms.Label()
        Me.lbl携帯番号 = New System.Windows.Forms.Label()
        Me.lbl電話番号 = New System.Windows.Forms.Label()
        Me.lblカナ名 = New System.Windows.Forms.Label()
        Me.lbl顧客名 = New System.Windows.Forms.Label()
        Me.lbl履歴コード = New System.Windows.Forms.Label()
        Me.txtDM = New NnsTextBox.NnsTextBox()
        Me.lblDM = New System.Windows.Forms.Label()
        Me.lbl性別 = New System.Windows.Forms.Label()
        Me.lbl生年月日 = New System.Windows.Forms.Label()
        Me.txt備考 = New NnsTextBox.NnsTextBox()
        Me.txt性別 = New NnsTextBox.NnsTextBox()
        Me.lbl性別コメント = New System.Windows.Forms.Label()
        Me.txt生年月日 = New NnsTextBox.NnsTextBox()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.lbl加入店名 = New System.Windows.Forms.Label()
        Me.chkメール送付 = New System.Windows.Forms.CheckBox()
        Me.chk買上履歴集計 = New System.Windows.Forms.CheckBox()
        Me.lbl住所３ = New System.Windows.Forms.Label()
        Me.txt住所３ = New NnsTextBox.NnsTextBox()
        Me.lbl住所２ = New System.Windows.Forms.Label()
        Me.txt入会日 = New NnsTextBox.NnsTextBox()
        Me.lbl職業名 = New System.Windows.Forms.Label()
        Me.txt職業 = New NnsTextBox.NnsTextBox()
        Me.lbl職業 = New System.Windows.Forms.Label()
        Me.lbl地区名 = New System.Windows.Forms.Label()
        Me.lbl結婚コメント = New System.Windows.Forms.Label()
        Me.txtランク = New NnsTextBox.NnsTextBox()
        Me.txt地区 = New NnsTextBox.NnsTextBox()
        Me.txt結婚 = New NnsTextBox.NnsTextBox()
        Me.lblランク = New System.Windows.Forms.Label()
        Me.lbl地区 = New System.Windows.Forms.Label()
        Me.lbl結婚 = New System.Windows.Forms.Label()
        Me.txtFAX番号 = New NnsTextBox.NnsTextBox()
        Me.lblFAX番号 = New System.Windows.Forms.Label()
        Me.txtメールアドレス１ = New NnsTextBox.NnsTextBox()
        Me.lblメールアドレス１ = New System.Windows.Forms.Label()
        Me.txtメールアドレス = New NnsTextBox.NnsTextBox()
        Me.lblメールアドレス = New System.Windows.Forms.Label()
        Me.lbl担当者名 = New System.Windows.Forms.Label()
        Me.txt担当者 = New NnsTextBox.NnsTextBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.txtKFLG = New NnsTextBox.NnsTextBox()
        Me.lblKFLG = New System.Windows.Forms.Label()
        Me.txtNBRITU = New NnsTextBox.NnsTextBox()
        Me.lblNBRITU = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl履歴名前
        '
        Me.lbl履歴名前.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl履歴名前.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴名前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴名前.Location = New System.Drawing.Point(295, 9)
        Me.lbl履歴名前.Name = "lbl履歴名前"
        Me.lbl履歴名前.Size = New System.Drawing.Size(280, 22)
        Me.lbl履歴名前.TabIndex = 146
        Me.lbl履歴名前.Text = "履歴名前"
        Me.lbl履歴名前.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDMコメント
        '
        Me.lblDMコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMコメント.ForeColor = System.Drawing.Color.Blue
        Me.lblDMコメント.Location = New System.Drawing.Point(776, 255)
        Me.lblDMコメント.Name = "lblDMコメント"
        Me.lblDMコメント.Size = New System.Drawing.Size(171, 20)
        Me.lblDMコメント.TabIndex = 145
        Me.lblDMコメント.Text = "0:送付,1:しない,2:エラー"
        Me.lblDMコメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt加入店
        '
        Me.txt加入店.AcceptsReturn = True
        Me.txt加入店.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt加入店.HideSelection = False
        Me.txt加入店.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt加入店.Location = New System.Drawing.Point(749, 9)
        Me.txt加入店.MaxLength = 5
        Me.txt加入店.Name = "txt加入店"
        Me.txt加入店.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt加入店.NnsDecimal = 0
        Me.txt加入店.NnsDefault = ""
        Me.txt加入店.NnsErrValue = False
        Me.txt加入店.NnsExitCheck = True
        Me.txt加入店.NnsFormat = "#0"
        Me.txt加入店.NnsMaxByte = 5
        Me.txt加入店.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt加入店.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt加入店.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt加入店.NnsMsg = "入力は 0-99999 です。"
        Me.txt加入店.NnsNextFocus = False
        Me.txt加入店.NnsOnlyChar = ""
        Me.txt加入店.NnsSelAll = True
        Me.txt加入店.Nnsﾏｲﾅｽ = False
        Me.txt加入店.Size = New System.Drawing.Size(46, 22)
        Me.txt加入店.TabIndex = 125
        Me.txt加入店.Tag = "19"
        Me.txt加入店.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt住所２
        '
        Me.txt住所２.AcceptsReturn = True
        Me.txt住所２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所２.HideSelection = False
        Me.txt住所２.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所２.Location = New System.Drawing.Point(175, 225)
        Me.txt住所２.MaxLength = 50
        Me.txt住所２.Name = "txt住所２"
        Me.txt住所２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt住所２.NnsDecimal = 0
        Me.txt住所２.NnsDefault = ""
        Me.txt住所２.NnsErrValue = False
        Me.txt住所２.NnsExitCheck = True
        Me.txt住所２.NnsFormat = ""
        Me.txt住所２.NnsMaxByte = 50
        Me.txt住所２.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt住所２.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所２.NnsNextFocus = False
        Me.txt住所２.NnsOnlyChar = ""
        Me.txt住所２.NnsSelAll = True
        Me.txt住所２.Nnsﾏｲﾅｽ = False
        Me.txt住所２.Size = New System.Drawing.Size(396, 22)
        Me.txt住所２.TabIndex = 122
        Me.txt住所２.Tag = "16"
        '
        'txt住所１
        '
        Me.txt住所１.AcceptsReturn = True
        Me.txt住所１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.HideSelection = False
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所１.Location = New System.Drawing.Point(175, 198)
        Me.txt住所１.MaxLength = 50
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt住所１.NnsDecimal = 0
        Me.txt住所１.NnsDefault = ""
        Me.txt住所１.NnsErrValue = False
        Me.txt住所１.NnsExitCheck = True
        Me.txt住所１.NnsFormat = ""
        Me.txt住所１.NnsMaxByte = 50
        Me.txt住所１.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt住所１.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所１.NnsNextFocus = False
        Me.txt住所１.NnsOnlyChar = ""
        Me.txt住所１.NnsSelAll = True
        Me.txt住所１.Nnsﾏｲﾅｽ = False
        Me.txt住所１.Size = New System.Drawing.Size(396, 22)
        Me.txt住所１.TabIndex = 121
        Me.txt住所１.Tag = "15"
        '
        'txt郵便番号
        '
        Me.txt郵便番号.AcceptsReturn = True
        Me.txt郵便番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便番号.HideSelection = False
        Me.txt郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便番号.Location = New System.Drawing.Point(175, 171)
        Me.txt郵便番号.MaxLength = 7
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt郵便番号.NnsDecimal = 0
        Me.txt郵便番号.NnsDefault = ""
        Me.txt郵便番号.NnsErrValue = False
        Me.txt郵便番号.NnsExitCheck = True
        Me.txt郵便番号.NnsFormat = ""
        Me.txt郵便番号.NnsMaxByte = 8
        Me.txt郵便番号.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt郵便番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt郵便番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt郵便番号.NnsMsg = ""
        Me.txt郵便番号.NnsNextFocus = False
        Me.txt郵便番号.NnsOnlyChar = "1234567890"
        Me.txt郵便番号.NnsSelAll = True
        Me.txt郵便番号.Nnsﾏｲﾅｽ = False
        Me.txt郵便番号.Size = New System.Drawing.Size(120, 22)
        Me.txt郵便番号.TabIndex = 108
        Me.txt郵便番号.TabStop = False
        Me.txt郵便番号.Tag = "14"
        Me.txt郵便番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt携帯番号
        '
        Me.txt携帯番号.AcceptsReturn = True
        Me.txt携帯番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt携帯番号.HideSelection = False
        Me.txt携帯番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt携帯番号.Location = New System.Drawing.Point(175, 117)
        Me.txt携帯番号.MaxLength = 15
        Me.txt携帯番号.Name = "txt携帯番号"
        Me.txt携帯番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt携帯番号.NnsDecimal = 0
        Me.txt携帯番号.NnsDefault = ""
        Me.txt携帯番号.NnsErrValue = False
        Me.txt携帯番号.NnsExitCheck = True
        Me.txt携帯番号.NnsFormat = ""
        Me.txt携帯番号.NnsMaxByte = 15
        Me.txt携帯番号.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt携帯番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt携帯番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt携帯番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt携帯番号.NnsNextFocus = False
        Me.txt携帯番号.NnsOnlyChar = ""
        Me.txt携帯番号.NnsSelAll = True
        Me.txt携帯番号.Nnsﾏｲﾅｽ = False
        Me.txt携帯番号.Size = New System.Drawing.Size(120, 22)
        Me.txt携帯番号.TabIndex = 119
        Me.txt携帯番号.Tag = "11"
        '
        'txt電話番号
        '
        Me.txt電話番号.AcceptsReturn = True
        Me.txt電話番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt電話番号.HideSelection = False
        Me.txt電話番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt電話番号.Location = New System.Drawing.Point(175, 90)
        Me.txt電話番号.MaxLength = 15
        Me.txt電話番号.Name = "txt電話番号"
        Me.txt電話番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt電話番号.NnsDecimal = 0
        Me.txt電話番号.NnsDefault = ""
        Me.txt電話番号.NnsErrValue = False
        Me.txt電話番号.NnsExitCheck = True
        Me.txt電話番号.NnsFormat = ""
        Me.txt電話番号.NnsMaxByte = 15
        Me.txt電話番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt電話番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt電話番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt電話番号.NnsMsg = "入力は 0-9999 です。"
        Me.txt電話番号.NnsNextFocus = False
        Me.txt電話番号.NnsOnlyChar = ""
        Me.txt電話番号.NnsSelAll = True
        Me.txt電話番号.Nnsﾏｲﾅｽ = False
        Me.txt電話番号.Size = New System.Drawing.Size(120, 22)
        Me.txt電話番号.TabIndex = 118
        Me.txt電話番号.Tag = "9"
        '
        'txtカナ名
        '
        Me.txtカナ名.AcceptsReturn = True
        Me.txtカナ名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカナ名.HideSelection = False
        Me.txtカナ名.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtカナ名.Location = New System.Drawing.Point(175, 63)
        Me.txtカナ名.MaxLength = 20
        Me.txtカナ名.Name = "txtカナ名"
        Me.txtカナ名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtカナ名.NnsDecimal = 0
        Me.txtカナ名.NnsDefault = ""
        Me.txtカナ名.NnsErrValue = False
        Me.txtカナ名.NnsExitCheck = True
        Me.txtカナ名.NnsFormat = ""
        Me.txtカナ名.NnsMaxByte = 20
        Me.txtカナ名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカナ名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカナ名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.カタカナ
        Me.txtカナ名.NnsMsg = "入力は半角20文字以内です。"
        Me.txtカナ名.NnsNextFocus = False
        Me.txtカナ名.NnsOnlyChar = ""
        Me.txtカナ名.NnsSelAll = True
        Me.txtカナ名.Nnsﾏｲﾅｽ = False
        Me.txtカナ名.Size = New System.Drawing.Size(183, 22)
        Me.txtカナ名.TabIndex = 116
        Me.txtカナ名.Tag = "8"
        '
        'txt顧客名
        '
        Me.txt顧客名.AcceptsReturn = True
        Me.txt顧客名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名.HideSelection = False
        Me.txt顧客名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名.Location = New System.Drawing.Point(175, 36)
        Me.txt顧客名.MaxLength = 30
        Me.txt顧客名.Name = "txt顧客名"
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 30
        Me.txt顧客名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全角文字
        Me.txt顧客名.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名.NnsNextFocus = False
        Me.txt顧客名.NnsOnlyChar = ""
        Me.txt顧客名.NnsSelAll = True
        Me.txt顧客名.Nnsﾏｲﾅｽ = False
        Me.txt顧客名.Size = New System.Drawing.Size(248, 22)
        Me.txt顧客名.TabIndex = 114
        Me.txt顧客名.Tag = "7"
        '
        'txt履歴コード
        '
        Me.txt履歴コード.AcceptsReturn = True
        Me.txt履歴コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt履歴コード.HideSelection = False
        Me.txt履歴コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt履歴コード.Location = New System.Drawing.Point(175, 9)
        Me.txt履歴コード.MaxLength = 13
        Me.txt履歴コード.Name = "txt履歴コード"
        Me.txt履歴コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt履歴コード.NnsDecimal = 0
        Me.txt履歴コード.NnsDefault = ""
        Me.txt履歴コード.NnsErrValue = False
        Me.txt履歴コード.NnsExitCheck = True
        Me.txt履歴コード.NnsFormat = ""
        Me.txt履歴コード.NnsMaxByte = 13
        Me.txt履歴コード.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt履歴コード.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt履歴コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt履歴コード.NnsMsg = "入力は 1-9999999999999 です。"
        Me.txt履歴コード.NnsNextFocus = False
        Me.txt履歴コード.NnsOnlyChar = ""
        Me.txt履歴コード.NnsSelAll = True
        Me.txt履歴コード.Nnsﾏｲﾅｽ = False
        Me.txt履歴コード.Size = New System.Drawing.Size(120, 22)
        Me.txt履歴コード.TabIndex = 111
        Me.txt履歴コード.Tag = "6"
        Me.txt履歴コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl入会日
        '
        Me.lbl入会日.BackColor = System.Drawing.Color.Transparent
        Me.lbl入会日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入会日.Location = New System.Drawing.Point(577, 63)
        Me.lbl入会日.Name = "lbl入会日"
        Me.lbl入会日.Size = New System.Drawing.Size(166, 22)
        Me.lbl入会日.TabIndex = 126
        Me.lbl入会日.Text = "入会日 :"
        Me.lbl入会日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl加入店
        '
        Me.lbl加入店.BackColor = System.Drawing.Color.Transparent
        Me.lbl加入店.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店.Location = New System.Drawing.Point(577, 9)
        Me.lbl加入店.Name = "lbl加入店"
        Me.lbl加入店.Size = New System.Drawing.Size(166, 22)
        Me.lbl加入店.TabIndex = 124
        Me.lbl加入店.Text = "加入店 :"
        Me.lbl加入店.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl郵便番号
        '
        Me.lbl郵便番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便番号.Location = New System.Drawing.Point(3, 171)
        Me.lbl郵便番号.Name = "lbl郵便番号"
        Me.lbl郵便番号.Size = New System.Drawing.Size(166, 22)
        Me.lbl郵便番号.TabIndex = 123
        Me.lbl郵便番号.Text = "郵便番号 :"
        Me.lbl郵便番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl住所１
        '
        Me.lbl住所１.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所１.Location = New System.Drawing.Point(3, 198)
        Me.lbl住所１.Name = "lbl住所１"
        Me.lbl住所１.Size = New System.Drawing.Size(166, 22)
        Me.lbl住所１.TabIndex = 120
        Me.lbl住所１.Text = "住所－１ :"
        Me.lbl住所１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl携帯番号
        '
        Me.lbl携帯番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl携帯番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯番号.Location = New System.Drawing.Point(3, 117)
        Me.lbl携帯番号.Name = "lbl携帯番号"
        Me.lbl携帯番号.Size = New System.Drawing.Size(166, 22)
        Me.lbl携帯番号.TabIndex = 117
        Me.lbl携帯番号.Text = "携帯番号 :"
        Me.lbl携帯番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl電話番号
        '
        Me.lbl電話番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl電話番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話番号.Location = New System.Drawing.Point(3, 90)
        Me.lbl電話番号.Name = "lbl電話番号"
        Me.lbl電話番号.Size = New System.Drawing.Size(166, 22)
        Me.lbl電話番号.TabIndex = 115
        Me.lbl電話番号.Text = "電話番号 :"
        Me.lbl電話番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカナ名
        '
        Me.lblカナ名.BackColor = System.Drawing.Color.Transparent
        Me.lblカナ名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカナ名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカナ名.Location = New System.Drawing.Point(3, 63)
        Me.lblカナ名.Name = "lblカナ名"
        Me.lblカナ名.Size = New System.Drawing.Size(166, 22)
        Me.lblカナ名.TabIndex = 109
        Me.lblカナ名.Text = "カナ名 :"
        Me.lblカナ名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名
        '
        Me.lbl顧客名.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名.Location = New System.Drawing.Point(3, 36)
        Me.lbl顧客名.Name = "lbl顧客名"
        Me.lbl顧客名.Size = New System.Drawing.Size(166, 22)
        Me.lbl顧客名.TabIndex = 110
        Me.lbl顧客名.Text = "顧客名 :"
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl履歴コード
        '
        Me.lbl履歴コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl履歴コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴コード.Location = New System.Drawing.Point(3, 9)
        Me.lbl履歴コード.Name = "lbl履歴コード"
        Me.lbl履歴コード.Size = New System.Drawing.Size(166, 22)
        Me.lbl履歴コード.TabIndex = 112
        Me.lbl履歴コード.Text = "履歴コード :"
        Me.lbl履歴コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDM
        '
        Me.txtDM.AcceptsReturn = True
        Me.txtDM.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDM.HideSelection = False
        Me.txtDM.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDM.Location = New System.Drawing.Point(749, 252)
        Me.txtDM.MaxLength = 1
        Me.txtDM.Name = "txtDM"
        Me.txtDM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtDM.NnsDecimal = 0
        Me.txtDM.NnsDefault = ""
        Me.txtDM.NnsErrValue = False
        Me.txtDM.NnsExitCheck = True
        Me.txtDM.NnsFormat = "0"
        Me.txtDM.NnsMaxByte = 1
        Me.txtDM.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txtDM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtDM.NnsMsg = "入力は 0:送付,1:しない,2:エラー  です。"
        Me.txtDM.NnsNextFocus = False
        Me.txtDM.NnsOnlyChar = ""
        Me.txtDM.NnsSelAll = True
        Me.txtDM.Nnsﾏｲﾅｽ = False
        Me.txtDM.Size = New System.Drawing.Size(21, 22)
        Me.txtDM.TabIndex = 143
        Me.txtDM.Tag = "24"
        Me.txtDM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDM
        '
        Me.lblDM.BackColor = System.Drawing.Color.Transparent
        Me.lblDM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM.Location = New System.Drawing.Point(577, 252)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.Size = New System.Drawing.Size(166, 22)
        Me.lblDM.TabIndex = 144
        Me.lblDM.Text = "ＤＭフラグ :"
        Me.lblDM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl性別
        '
        Me.lbl性別.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.Location = New System.Drawing.Point(577, 117)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(166, 22)
        Me.lbl性別.TabIndex = 141
        Me.lbl性別.Text = "性別 :"
        Me.lbl性別.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl生年月日
        '
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日.Location = New System.Drawing.Point(577, 90)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(166, 22)
        Me.lbl生年月日.TabIndex = 140
        Me.lbl生年月日.Text = "生年月日 :"
        Me.lbl生年月日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt備考
        '
        Me.txt備考.AcceptsReturn = True
        Me.txt備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考.HideSelection = False
        Me.txt備考.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考.Location = New System.Drawing.Point(175, 337)
        Me.txt備考.MaxLength = 60
        Me.txt備考.Name = "txt備考"
        Me.txt備考.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考.NnsDecimal = 0
        Me.txt備考.NnsDefault = ""
        Me.txt備考.NnsErrValue = False
        Me.txt備考.NnsExitCheck = True
        Me.txt備考.NnsFormat = ""
        Me.txt備考.NnsMaxByte = 60
        Me.txt備考.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt備考.NnsMsg = "入力は半角60文字以内です。"
        Me.txt備考.NnsNextFocus = False
        Me.txt備考.NnsOnlyChar = ""
        Me.txt備考.NnsSelAll = True
        Me.txt備考.Nnsﾏｲﾅｽ = False
        Me.txt備考.Size = New System.Drawing.Size(500, 22)
        Me.txt備考.TabIndex = 137
        Me.txt備考.Tag = "56"
        '
        'txt性別
        '
        Me.txt性別.AcceptsReturn = True
        Me.txt性別.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt性別.HideSelection = False
        Me.txt性別.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt性別.Location = New System.Drawing.Point(749, 117)
        Me.txt性別.MaxLength = 1
        Me.txt性別.Name = "txt性別"
        Me.txt性別.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt性別.NnsDecimal = 0
        Me.txt性別.NnsDefault = ""
        Me.txt性別.NnsErrValue = False
        Me.txt性別.NnsExitCheck = True
        Me.txt性別.NnsFormat = "0"
        Me.txt性別.NnsMaxByte = 1
        Me.txt性別.NnsMaxValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.txt性別.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt性別.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt性別.NnsMsg = "入力は 1：女性、2：男性、3：法人  です。"
        Me.txt性別.NnsNextFocus = False
        Me.txt性別.NnsOnlyChar = ""
        Me.txt性別.NnsSelAll = True
        Me.txt性別.Nnsﾏｲﾅｽ = False
        Me.txt性別.Size = New System.Drawing.Size(21, 22)
        Me.txt性別.TabIndex = 139
        Me.txt性別.Tag = "28"
        Me.txt性別.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl性別コメント
        '
        Me.lbl性別コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl性別コメント.Location = New System.Drawing.Point(776, 119)
        Me.lbl性別コメント.Name = "lbl性別コメント"
        Me.lbl性別コメント.Size = New System.Drawing.Size(169, 20)
        Me.lbl性別コメント.TabIndex = 142
        Me.lbl性別コメント.Text = "1:女性,2:男性,3：法人"
        Me.lbl性別コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt生年月日
        '
        Me.txt生年月日.AcceptsReturn = True
        Me.txt生年月日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日.HideSelection = False
        Me.txt生年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日.Location = New System.Drawing.Point(749, 90)
        Me.txt生年月日.MaxLength = 10
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt生年月日.NnsDecimal = 0
        Me.txt生年月日.NnsDefault = ""
        Me.txt生年月日.NnsErrValue = False
        Me.txt生年月日.NnsExitCheck = True
        Me.txt生年月日.NnsFormat = "0000/00/00"
        Me.txt生年月日.NnsMaxByte = 10
        Me.txt生年月日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt生年月日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt生年月日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt生年月日.NnsMsg = "入力は日付です。"
        Me.txt生年月日.NnsNextFocus = False
        Me.txt生年月日.NnsOnlyChar = ""
        Me.txt生年月日.NnsSelAll = True
        Me.txt生年月日.Nnsﾏｲﾅｽ = False
        Me.txt生年月日.Size = New System.Drawing.Size(103, 22)
        Me.txt生年月日.TabIndex = 138
        Me.txt生年月日.Tag = "27"
        Me.txt生年月日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.Location = New System.Drawing.Point(3, 337)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(166, 22)
        Me.lbl備考.TabIndex = 136
        Me.lbl備考.Text = "備考 :"
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl加入店名
        '
        Me.lbl加入店名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl加入店名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店名.Location = New System.Drawing.Point(801, 8)
        Me.lbl加入店名.Name = "lbl加入店名"
        Me.lbl加入店名.Size = New System.Drawing.Size(144, 20)
        Me.lbl加入店名.TabIndex = 133
        Me.lbl加入店名.Text = "加入店名"
        Me.lbl加入店名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkメール送付
        '
        Me.chkメール送付.AutoSize = True
        Me.chkメール送付.Location = New System.Drawing.Point(860, 338)
        Me.chkメール送付.Name = "chkメール送付"
        Me.chkメール送付.Size = New System.Drawing.Size(134, 19)
        Me.chkメール送付.TabIndex = 132
        Me.chkメール送付.Tag = "25"
        Me.chkメール送付.Text = "メール送付しない"
        Me.chkメール送付.UseVisualStyleBackColor = True
        '
        'chk買上履歴集計
        '
        Me.chk買上履歴集計.AutoSize = True
        Me.chk買上履歴集計.Location = New System.Drawing.Point(692, 340)
        Me.chk買上履歴集計.Name = "chk買上履歴集計"
        Me.chk買上履歴集計.Size = New System.Drawing.Size(161, 19)
        Me.chk買上履歴集計.TabIndex = 131
        Me.chk買上履歴集計.Tag = "23"
        Me.chk買上履歴集計.Text = "買上履歴集計しない"
        Me.chk買上履歴集計.UseVisualStyleBackColor = True
        '
        'lbl住所３
        '
        Me.lbl住所３.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所３.Location = New System.Drawing.Point(3, 252)
        Me.lbl住所３.Name = "lbl住所３"
        Me.lbl住所３.Size = New System.Drawing.Size(166, 22)
        Me.lbl住所３.TabIndex = 130
        Me.lbl住所３.Text = "住所－３ :"
        Me.lbl住所３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt住所３
        '
        Me.txt住所３.AcceptsReturn = True
        Me.txt住所３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt住所３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所３.HideSelection = False
        Me.txt住所３.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所３.Location = New System.Drawing.Point(175, 252)
        Me.txt住所３.MaxLength = 50
        Me.txt住所３.Name = "txt住所３"
        Me.txt住所３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt住所３.NnsDecimal = 0
        Me.txt住所３.NnsDefault = ""
        Me.txt住所３.NnsErrValue = False
        Me.txt住所３.NnsExitCheck = True
        Me.txt住所３.NnsFormat = ""
        Me.txt住所３.NnsMaxByte = 50
        Me.txt住所３.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt住所３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt住所３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txt住所３.NnsMsg = "入力は 0,1,2 です。"
        Me.txt住所３.NnsNextFocus = False
        Me.txt住所３.NnsOnlyChar = ""
        Me.txt住所３.NnsSelAll = True
        Me.txt住所３.Nnsﾏｲﾅｽ = False
        Me.txt住所３.Size = New System.Drawing.Size(396, 22)
        Me.txt住所３.TabIndex = 129
        Me.txt住所３.Tag = "17"
        '
        'lbl住所２
        '
        Me.lbl住所２.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所２.Location = New System.Drawing.Point(3, 225)
        Me.lbl住所２.Name = "lbl住所２"
        Me.lbl住所２.Size = New System.Drawing.Size(166, 22)
        Me.lbl住所２.TabIndex = 128
        Me.lbl住所２.Text = "住所－２ :"
        Me.lbl住所２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt入会日
        '
        Me.txt入会日.AcceptsReturn = True
        Me.txt入会日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt入会日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入会日.HideSelection = False
        Me.txt入会日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入会日.Location = New System.Drawing.Point(749, 63)
        Me.txt入会日.MaxLength = 10
        Me.txt入会日.Name = "txt入会日"
        Me.txt入会日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt入会日.NnsDecimal = 0
        Me.txt入会日.NnsDefault = ""
        Me.txt入会日.NnsErrValue = False
        Me.txt入会日.NnsExitCheck = True
        Me.txt入会日.NnsFormat = "0000/00/00"
        Me.txt入会日.NnsMaxByte = 10
        Me.txt入会日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt入会日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt入会日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt入会日.NnsMsg = "入力は日付です。"
        Me.txt入会日.NnsNextFocus = False
        Me.txt入会日.NnsOnlyChar = ""
        Me.txt入会日.NnsSelAll = True
        Me.txt入会日.Nnsﾏｲﾅｽ = False
        Me.txt入会日.Size = New System.Drawing.Size(103, 22)
        Me.txt入会日.TabIndex = 127
        Me.txt入会日.Tag = "21"
        Me.txt入会日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl職業名
        '
        Me.lbl職業名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl職業名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業名.Location = New System.Drawing.Point(835, 171)
        Me.lbl職業名.Name = "lbl職業名"
        Me.lbl職業名.Size = New System.Drawing.Size(144, 20)
        Me.lbl職業名.TabIndex = 157
        Me.lbl職業名.Text = "職業名"
        Me.lbl職業名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl職業名.Visible = False
        '
        'txt職業
        '
        Me.txt職業.AcceptsReturn = True
        Me.txt職業.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt職業.HideSelection = False
        Me.txt職業.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt職業.Location = New System.Drawing.Point(749, 171)
        Me.txt職業.MaxLength = 4
        Me.txt職業.Name = "txt職業"
        Me.txt職業.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt職業.NnsDecimal = 0
        Me.txt職業.NnsDefault = ""
        Me.txt職業.NnsErrValue = False
        Me.txt職業.NnsExitCheck = True
        Me.txt職業.NnsFormat = "#0"
        Me.txt職業.NnsMaxByte = 4
        Me.txt職業.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt職業.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt職業.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt職業.NnsMsg = "入力は 0-9999 です。"
        Me.txt職業.NnsNextFocus = False
        Me.txt職業.NnsOnlyChar = ""
        Me.txt職業.NnsSelAll = True
        Me.txt職業.Nnsﾏｲﾅｽ = False
        Me.txt職業.Size = New System.Drawing.Size(80, 22)
        Me.txt職業.TabIndex = 156
        Me.txt職業.Tag = "30"
        Me.txt職業.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl職業
        '
        Me.lbl職業.BackColor = System.Drawing.Color.Transparent
        Me.lbl職業.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業.Location = New System.Drawing.Point(577, 171)
        Me.lbl職業.Name = "lbl職業"
        Me.lbl職業.Size = New System.Drawing.Size(166, 22)
        Me.lbl職業.TabIndex = 155
        Me.lbl職業.Text = "職業 :"
        Me.lbl職業.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl地区名
        '
        Me.lbl地区名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl地区名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区名.Location = New System.Drawing.Point(835, 198)
        Me.lbl地区名.Name = "lbl地区名"
        Me.lbl地区名.Size = New System.Drawing.Size(144, 20)
        Me.lbl地区名.TabIndex = 154
        Me.lbl地区名.Text = "地区名"
        Me.lbl地区名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl結婚コメント
        '
        Me.lbl結婚コメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚コメント.ForeColor = System.Drawing.Color.Blue
        Me.lbl結婚コメント.Location = New System.Drawing.Point(776, 146)
        Me.lbl結婚コメント.Name = "lbl結婚コメント"
        Me.lbl結婚コメント.Size = New System.Drawing.Size(131, 20)
        Me.lbl結婚コメント.TabIndex = 153
        Me.lbl結婚コメント.Text = "1：既婚 2：未婚"
        Me.lbl結婚コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtランク
        '
        Me.txtランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtランク.HideSelection = False
        Me.txtランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtランク.Location = New System.Drawing.Point(749, 225)
        Me.txtランク.MaxLength = 2
        Me.txtランク.Name = "txtランク"
        Me.txtランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtランク.NnsDecimal = 0
        Me.txtランク.NnsDefault = ""
        Me.txtランク.NnsErrValue = False
        Me.txtランク.NnsExitCheck = True
        Me.txtランク.NnsFormat = "#0"
        Me.txtランク.NnsMaxByte = 2
        Me.txtランク.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtランク.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtランク.NnsMsg = "入力は 0-99 です。"
        Me.txtランク.NnsNextFocus = False
        Me.txtランク.NnsOnlyChar = ""
        Me.txtランク.NnsSelAll = True
        Me.txtランク.Nnsﾏｲﾅｽ = False
        Me.txtランク.Size = New System.Drawing.Size(80, 22)
        Me.txtランク.TabIndex = 149
        Me.txtランク.Tag = "32"
        Me.txtランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt地区
        '
        Me.txt地区.AcceptsReturn = True
        Me.txt地区.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区.HideSelection = False
        Me.txt地区.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt地区.Location = New System.Drawing.Point(749, 198)
        Me.txt地区.MaxLength = 5
        Me.txt地区.Name = "txt地区"
        Me.txt地区.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt地区.NnsDecimal = 0
        Me.txt地区.NnsDefault = ""
        Me.txt地区.NnsErrValue = False
        Me.txt地区.NnsExitCheck = True
        Me.txt地区.NnsFormat = "#0"
        Me.txt地区.NnsMaxByte = 5
        Me.txt地区.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt地区.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt地区.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt地区.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区.NnsNextFocus = False
        Me.txt地区.NnsOnlyChar = ""
        Me.txt地区.NnsSelAll = True
        Me.txt地区.Nnsﾏｲﾅｽ = False
        Me.txt地区.Size = New System.Drawing.Size(80, 22)
        Me.txt地区.TabIndex = 148
        Me.txt地区.Tag = "31"
        Me.txt地区.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt結婚
        '
        Me.txt結婚.AcceptsReturn = True
        Me.txt結婚.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt結婚.HideSelection = False
        Me.txt結婚.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt結婚.Location = New System.Drawing.Point(749, 144)
        Me.txt結婚.MaxLength = 1
        Me.txt結婚.Name = "txt結婚"
        Me.txt結婚.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt結婚.NnsDecimal = 0
        Me.txt結婚.NnsDefault = ""
        Me.txt結婚.NnsErrValue = False
        Me.txt結婚.NnsExitCheck = True
        Me.txt結婚.NnsFormat = "0"
        Me.txt結婚.NnsMaxByte = 1
        Me.txt結婚.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt結婚.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt結婚.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt結婚.NnsMsg = "入力は 1：既婚 2：未婚 です。"
        Me.txt結婚.NnsNextFocus = False
        Me.txt結婚.NnsOnlyChar = ""
        Me.txt結婚.NnsSelAll = True
        Me.txt結婚.Nnsﾏｲﾅｽ = False
        Me.txt結婚.Size = New System.Drawing.Size(21, 22)
        Me.txt結婚.TabIndex = 147
        Me.txt結婚.Tag = "29"
        Me.txt結婚.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblランク
        '
        Me.lblランク.BackColor = System.Drawing.Color.Transparent
        Me.lblランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランク.Location = New System.Drawing.Point(577, 225)
        Me.lblランク.Name = "lblランク"
        Me.lblランク.Size = New System.Drawing.Size(166, 22)
        Me.lblランク.TabIndex = 152
        Me.lblランク.Text = "ランク :"
        Me.lblランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl地区
        '
        Me.lbl地区.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区.Location = New System.Drawing.Point(577, 198)
        Me.lbl地区.Name = "lbl地区"
        Me.lbl地区.Size = New System.Drawing.Size(166, 22)
        Me.lbl地区.TabIndex = 151
        Me.lbl地区.Text = "地区 :"
        Me.lbl地区.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl結婚
        '
        Me.lbl結婚.BackColor = System.Drawing.Color.Transparent
        Me.lbl結婚.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚.Location = New System.Drawing.Point(577, 144)
        Me.lbl結婚.Name = "lbl結婚"
        Me.lbl結婚.Size = New System.Drawing.Size(166, 22)
        Me.lbl結婚.TabIndex = 150
        Me.lbl結婚.Text = "結婚 :"
        Me.lbl結婚.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFAX番号
        '
        Me.txtFAX番号.AcceptsReturn = True
        Me.txtFAX番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFAX番号.HideSelection = False
        Me.txtFAX番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFAX番号.Location = New System.Drawing.Point(175, 144)
        Me.txtFAX番号.MaxLength = 15
        Me.txtFAX番号.Name = "txtFAX番号"
        Me.txtFAX番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtFAX番号.NnsDecimal = 0
        Me.txtFAX番号.NnsDefault = ""
        Me.txtFAX番号.NnsErrValue = False
        Me.txtFAX番号.NnsExitCheck = True
        Me.txtFAX番号.NnsFormat = ""
        Me.txtFAX番号.NnsMaxByte = 15
        Me.txtFAX番号.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtFAX番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFAX番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txtFAX番号.NnsMsg = "入力は 0-9999 です。"
        Me.txtFAX番号.NnsNextFocus = False
        Me.txtFAX番号.NnsOnlyChar = ""
        Me.txtFAX番号.NnsSelAll = True
        Me.txtFAX番号.Nnsﾏｲﾅｽ = False
        Me.txtFAX番号.Size = New System.Drawing.Size(120, 22)
        Me.txtFAX番号.TabIndex = 159
        Me.txtFAX番号.Tag = "10"
        '
        'lblFAX番号
        '
        Me.lblFAX番号.BackColor = System.Drawing.Color.Transparent
        Me.lblFAX番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFAX番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFAX番号.Location = New System.Drawing.Point(3, 144)
        Me.lblFAX番号.Name = "lblFAX番号"
        Me.lblFAX番号.Size = New System.Drawing.Size(166, 22)
        Me.lblFAX番号.TabIndex = 158
        Me.lblFAX番号.Text = "FAX番号 :"
        Me.lblFAX番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメールアドレス１
        '
        Me.txtメールアドレス１.AcceptsReturn = True
        Me.txtメールアドレス１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス１.HideSelection = False
        Me.txtメールアドレス１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス１.Location = New System.Drawing.Point(175, 306)
        Me.txtメールアドレス１.MaxLength = 50
        Me.txtメールアドレス１.Name = "txtメールアドレス１"
        Me.txtメールアドレス１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtメールアドレス１.NnsDecimal = 0
        Me.txtメールアドレス１.NnsDefault = ""
        Me.txtメールアドレス１.NnsErrValue = False
        Me.txtメールアドレス１.NnsExitCheck = True
        Me.txtメールアドレス１.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス１.NnsMaxByte = 50
        Me.txtメールアドレス１.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txtメールアドレス１.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス１.NnsNextFocus = False
        Me.txtメールアドレス１.NnsOnlyChar = ""
        Me.txtメールアドレス１.NnsSelAll = True
        Me.txtメールアドレス１.Nnsﾏｲﾅｽ = False
        Me.txtメールアドレス１.Size = New System.Drawing.Size(360, 22)
        Me.txtメールアドレス１.TabIndex = 163
        Me.txtメールアドレス１.Tag = "13"
        '
        'lblメールアドレス１
        '
        Me.lblメールアドレス１.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス１.Location = New System.Drawing.Point(3, 306)
        Me.lblメールアドレス１.Name = "lblメールアドレス１"
        Me.lblメールアドレス１.Size = New System.Drawing.Size(166, 22)
        Me.lblメールアドレス１.TabIndex = 162
        Me.lblメールアドレス１.Text = "メールアドレス１ :"
        Me.lblメールアドレス１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.AcceptsReturn = True
        Me.txtメールアドレス.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメールアドレス.HideSelection = False
        Me.txtメールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス.Location = New System.Drawing.Point(175, 279)
        Me.txtメールアドレス.MaxLength = 50
        Me.txtメールアドレス.Name = "txtメールアドレス"
        Me.txtメールアドレス.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtメールアドレス.NnsDecimal = 0
        Me.txtメールアドレス.NnsDefault = ""
        Me.txtメールアドレス.NnsErrValue = False
        Me.txtメールアドレス.NnsExitCheck = True
        Me.txtメールアドレス.NnsFormat = "\\#,##0.00"
        Me.txtメールアドレス.NnsMaxByte = 50
        Me.txtメールアドレス.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txtメールアドレス.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメールアドレス.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.全て
        Me.txtメールアドレス.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txtメールアドレス.NnsNextFocus = False
        Me.txtメールアドレス.NnsOnlyChar = ""
        Me.txtメールアドレス.NnsSelAll = True
        Me.txtメールアドレス.Nnsﾏｲﾅｽ = False
        Me.txtメールアドレス.Size = New System.Drawing.Size(360, 22)
        Me.txtメールアドレス.TabIndex = 161
        Me.txtメールアドレス.Tag = "12"
        '
        'lblメールアドレス
        '
        Me.lblメールアドレス.BackColor = System.Drawing.Color.Transparent
        Me.lblメールアドレス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールアドレス.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールアドレス.Location = New System.Drawing.Point(3, 279)
        Me.lblメールアドレス.Name = "lblメールアドレス"
        Me.lblメールアドレス.Size = New System.Drawing.Size(166, 22)
        Me.lblメールアドレス.TabIndex = 160
        Me.lblメールアドレス.Text = "メールアドレス :"
        Me.lblメールアドレス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl担当者名
        '
        Me.lbl担当者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl担当者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者名.Location = New System.Drawing.Point(801, 37)
        Me.lbl担当者名.Name = "lbl担当者名"
        Me.lbl担当者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl担当者名.TabIndex = 166
        Me.lbl担当者名.Text = "担当者名"
        Me.lbl担当者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt担当者
        '
        Me.txt担当者.AcceptsReturn = True
        Me.txt担当者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt担当者.HideSelection = False
        Me.txt担当者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt担当者.Location = New System.Drawing.Point(749, 36)
        Me.txt担当者.MaxLength = 5
        Me.txt担当者.Name = "txt担当者"
        Me.txt担当者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt担当者.NnsDecimal = 0
        Me.txt担当者.NnsDefault = ""
        Me.txt担当者.NnsErrValue = False
        Me.txt担当者.NnsExitCheck = True
        Me.txt担当者.NnsFormat = "#0"
        Me.txt担当者.NnsMaxByte = 5
        Me.txt担当者.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt担当者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt担当者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt担当者.NnsMsg = "入力は 0-99999 です。"
        Me.txt担当者.NnsNextFocus = False
        Me.txt担当者.NnsOnlyChar = ""
        Me.txt担当者.NnsSelAll = True
        Me.txt担当者.Nnsﾏｲﾅｽ = False
        Me.txt担当者.Size = New System.Drawing.Size(46, 22)
        Me.txt担当者.TabIndex = 164
        Me.txt担当者.Tag = "20"
        Me.txt担当者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.Location = New System.Drawing.Point(577, 36)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(166, 22)
        Me.lbl担当者.TabIndex = 165
        Me.lbl担当者.Text = "担当者 :"
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKFLG
        '
        Me.txtKFLG.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtKFLG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKFLG.HideSelection = False
        Me.txtKFLG.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKFLG.Location = New System.Drawing.Point(750, 282)
        Me.txtKFLG.MaxLength = 1
        Me.txtKFLG.Name = "txtKFLG"
        Me.txtKFLG.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtKFLG.NnsDecimal = 0
        Me.txtKFLG.NnsDefault = ""
        Me.txtKFLG.NnsErrValue = False
        Me.txtKFLG.NnsExitCheck = True
        Me.txtKFLG.NnsFormat = "#0"
        Me.txtKFLG.NnsMaxByte = 2
        Me.txtKFLG.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtKFLG.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKFLG.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtKFLG.NnsMsg = "入力は 0-9 です。"
        Me.txtKFLG.NnsNextFocus = False
        Me.txtKFLG.NnsOnlyChar = ""
        Me.txtKFLG.NnsSelAll = True
        Me.txtKFLG.Nnsﾏｲﾅｽ = False
        Me.txtKFLG.Size = New System.Drawing.Size(20, 22)
        Me.txtKFLG.TabIndex = 167
        Me.txtKFLG.Tag = "32"
        Me.txtKFLG.Text = "1"
        Me.txtKFLG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtKFLG.Visible = False
        '
        'lblKFLG
        '
        Me.lblKFLG.BackColor = System.Drawing.Color.Transparent
        Me.lblKFLG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKFLG.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKFLG.Location = New System.Drawing.Point(578, 282)
        Me.lblKFLG.Name = "lblKFLG"
        Me.lblKFLG.Size = New System.Drawing.Size(166, 22)
        Me.lblKFLG.TabIndex = 168
        Me.lblKFLG.Text = "顧客区分 :"
        Me.lblKFLG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblKFLG.Visible = False
        '
        'txtNBRITU
        '
        Me.txtNBRITU.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtNBRITU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNBRITU.HideSelection = False
        Me.txtNBRITU.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNBRITU.Location = New System.Drawing.Point(750, 308)
        Me.txtNBRITU.MaxLength = 3
        Me.txtNBRITU.Name = "txtNBRITU"
        Me.txtNBRITU.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txtNBRITU.NnsDecimal = 0
        Me.txtNBRITU.NnsDefault = ""
        Me.txtNBRITU.NnsErrValue = False
        Me.txtNBRITU.NnsExitCheck = True
        Me.txtNBRITU.NnsFormat = "#0"
        Me.txtNBRITU.NnsMaxByte = 2
        Me.txtNBRITU.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtNBRITU.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNBRITU.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtNBRITU.NnsMsg = "入力は 0-99 です。"
        Me.txtNBRITU.NnsNextFocus = False
        Me.txtNBRITU.NnsOnlyChar = ""
        Me.txtNBRITU.NnsSelAll = True
        Me.txtNBRITU.Nnsﾏｲﾅｽ = False
        Me.txtNBRITU.Size = New System.Drawing.Size(36, 22)
        Me.txtNBRITU.TabIndex = 169
        Me.txtNBRITU.Tag = "32"
        Me.txtNBRITU.Text = "99"
        Me.txtNBRITU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNBRITU.Visible = False
        '
        'lblNBRITU
        '
        Me.lblNBRITU.BackColor = System.Drawing.Color.Transparent
        Me.lblNBRITU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNBRITU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNBRITU.Location = New System.Drawing.Point(578, 308)
        Me.lblNBRITU.Name = "lblNBRITU"
        Me.lblNBRITU.Size = New System.Drawing.Size(166, 22)
        Me.lblNBRITU.TabIndex = 170
        Me.lblNBRITU.Text = "売上値引率 :"
        Me.lblNBRITU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNBRITU.Visible = False
        '
        'TabPageMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txtNBRITU)
        Me.Controls.Add(Me.lblNBRITU)
        Me.Controls.Add(Me.txtKFLG)
        Me.Controls.Add(Me.lblKFLG)
        Me.Controls.Add(Me.lbl担当者名)
        Me.Controls.Add(Me.txt担当者)
        Me.Controls.Add(Me.lbl担当者)
        Me.Controls.Add(Me.txtメールアドレス１)
        Me.Controls.Add(Me.lblメールアドレス１)
        Me.Controls.Add(Me.txtメールアドレス)
        Me.Controls.Add(Me.lblメールアドレス)
        Me.Controls.Add(Me.txtFAX番号)
        Me.Controls.Add(Me.lblFAX番号)
        Me.Controls.Add(Me.lbl職業名)
        Me.Controls.Add(Me.txt職業)
        Me.Controls.Add(Me.lbl職業)
        Me.Controls.Add(Me.lbl地区名)
        Me.Controls.Add(Me.lbl結婚コメント)
        Me.Controls.Add(Me.txtランク)
        Me.Controls.Add(Me.txt地区)
        Me.Controls.Add(Me.txt結婚)
        Me.Controls.Add(Me.lblランク)
        Me.Controls.Add(Me.lbl地区)
        Me.Controls.Add(Me.lbl結婚)
        Me.Controls.Add(Me.lbl履歴名前)
        Me.Controls.Add(Me.lblDMコメント)
        Me.Controls.Add(Me.txt加入店)
        Me.Controls.Add(Me.txt住所２)
        Me.Controls.Add(Me.txt住所１)
        Me.Controls.Add(Me.txt郵便番号)
        Me.Controls.Add(Me.txt携帯番号)
        Me.Controls.Add(Me.txt電話番号)
        Me.Controls.Add(Me.txtカナ名)
        Me.Controls.Add(Me.txt顧客名)
        Me.Controls.Add(Me.txt履歴コード)
        Me.Controls.Add(Me.lbl入会日)
        Me.Controls.Add(Me.lbl加入店)
        Me.Controls.Add(Me.lbl郵便番号)
        Me.Controls.Add(Me.lbl住所１)
        Me.Controls.Add(Me.lbl携帯番号)
        Me.Controls.Add(Me.lbl電話番号)
        Me.Controls.Add(Me.lblカナ名)
        Me.Controls.Add(Me.lbl顧客名)
        Me.Controls.Add(Me.lbl履歴コード)
        Me.Controls.Add(Me.txtDM)
        Me.Controls.Add(Me.lblDM)
        Me.Controls.Add(Me.lbl性別)
        Me.Controls.Add(Me.lbl生年月日)
        Me.Controls.Add(Me.txt備考)
        Me.Controls.Add(Me.txt性別)
        Me.Controls.Add(Me.lbl性別コメント)
        Me.Controls.Add(Me.txt生年月日)
        Me.Controls.Add(Me.lbl備考)
        Me.Controls.Add(Me.lbl加入店名)
        Me.Controls.Add(Me.chkメール送付)
        Me.Controls.Add(Me.chk買上履歴集計)
        Me.Controls.Add(Me.lbl住所３)
        Me.Controls.Add(Me.txt住所３)
        Me.Controls.Add(Me.lbl住所２)
        Me.Controls.Add(Me.txt入会日)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "TabPageMain"
        Me.Size = New System.Drawing.Size(1004, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
