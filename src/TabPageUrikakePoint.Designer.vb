<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabPageUrikakePoint
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt顧客名 = New NnsTextBox.NnsTextBox()
        Me.lbl顧客名 = New System.Windows.Forms.Label()
        Me.lbl売掛親名 = New System.Windows.Forms.Label()
        Me.txtサイト４ = New NnsTextBox.NnsTextBox()
        Me.txtサイト３ = New NnsTextBox.NnsTextBox()
        Me.txtサイト２ = New NnsTextBox.NnsTextBox()
        Me.txt締日４ = New NnsTextBox.NnsTextBox()
        Me.txt締日３ = New NnsTextBox.NnsTextBox()
        Me.txt締日２ = New NnsTextBox.NnsTextBox()
        Me.lblタイトル４ = New System.Windows.Forms.Label()
        Me.lblタイトル３ = New System.Windows.Forms.Label()
        Me.lblタイトル２ = New System.Windows.Forms.Label()
        Me.lblタイトル１ = New System.Windows.Forms.Label()
        Me.lblタイトル０ = New System.Windows.Forms.Label()
        Me.txtサイト１ = New NnsTextBox.NnsTextBox()
        Me.lblサイト = New System.Windows.Forms.Label()
        Me.txt締日１ = New NnsTextBox.NnsTextBox()
        Me.lbl締日 = New System.Windows.Forms.Label()
        Me.txt限度額 = New NnsTextBox.NnsTextBox()
        Me.lbl限度額 = New System.Windows.Forms.Label()
        Me.txt得意先 = New NnsTextBox.NnsTextBox()
        Me.lbl得意先 = New System.Windows.Forms.Label()
        Me.txt売掛親コード = New NnsTextBox.NnsTextBox()
        Me.lbl売掛親コード = New System.Windows.Forms.Label()
        Me.chk売掛 = New System.Windows.Forms.CheckBox()
        Me.txtポイントランク = New NnsTextBox.NnsTextBox()
        Me.lblポイントランク = New System.Windows.Forms.Label()
        Me.txt最終ポイント時間 = New NnsTextBox.NnsTextBox()
        Me.lbl最終ポイント時間 = New System.Windows.Forms.Label()
        Me.txt最終ﾎﾟｲﾝﾄ = New NnsTextBox.NnsTextBox()
        Me.txt最終ﾎﾟｲﾝﾄ更新日 = New NnsTextBox.NnsTextBox()
        Me.txt売価区分 = New NnsTextBox.NnsTextBox()
        Me.lbl最終ﾎﾟｲﾝﾄ = New System.Windows.Forms.Label()
        Me.lbl最終ポイント更新日 = New System.Windows.Forms.Label()
        Me.lbl売価区分 = New System.Windows.Forms.Label()
        Me.lbl紹介者名 = New System.Windows.Forms.Label()
        Me.lbl親番号名 = New System.Windows.Forms.Label()
        Me.txt紹介者 = New NnsTextBox.NnsTextBox()
        Me.txt親番号 = New NnsTextBox.NnsTextBox()
        Me.lbl紹介者 = New System.Windows.Forms.Label()
        Me.lbl親番号 = New System.Windows.Forms.Label()
        Me.lbl売掛残高 = New System.Windows.Forms.Label()
        Me.txt売掛残高 = New NnsTextBox.NnsTextBox()
        Me.SuspendLayout()
        '
        'txt顧客名
        '
        Me.txt顧客名.AcceptsReturn = True
        Me.txt顧客名.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt顧客名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客名.HideSelection = False
        Me.txt顧客名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt顧客名.Location = New System.Drawing.Point(175, 10)
        Me.txt顧客名.MaxLength = 40
        Me.txt顧客名.Name = "txt顧客名"
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 40
        Me.txt顧客名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt顧客名.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名.NnsNextFocus = True
        Me.txt顧客名.NnsOnlyChar = ""
        Me.txt顧客名.NnsSelAll = True
        Me.txt顧客名.Nnsﾏｲﾅｽ = False
        Me.txt顧客名.Size = New System.Drawing.Size(305, 22)
        Me.txt顧客名.TabIndex = 4
        Me.txt顧客名.TabStop = False
        Me.txt顧客名.Tag = "26"
        Me.txt顧客名.WordWrap = False
        '
        'lbl顧客名
        '
        Me.lbl顧客名.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名.Location = New System.Drawing.Point(3, 9)
        Me.lbl顧客名.Name = "lbl顧客名"
        Me.lbl顧客名.Size = New System.Drawing.Size(166, 22)
        Me.lbl顧客名.TabIndex = 3
        Me.lbl顧客名.Text = "顧客名 :"
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl売掛親名
        '
        Me.lbl売掛親名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl売掛親名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親名.Location = New System.Drawing.Point(281, 75)
        Me.lbl売掛親名.Name = "lbl売掛親名"
        Me.lbl売掛親名.Size = New System.Drawing.Size(260, 22)
        Me.lbl売掛親名.TabIndex = 132
        Me.lbl売掛親名.Text = "売掛親名"
        Me.lbl売掛親名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtサイト４
        '
        Me.txtサイト４.AcceptsReturn = True
        Me.txtサイト４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト４.HideSelection = False
        Me.txtサイト４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト４.Location = New System.Drawing.Point(455, 206)
        Me.txtサイト４.MaxLength = 3
        Me.txtサイト４.Name = "txtサイト４"
        Me.txtサイト４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtサイト４.NnsDecimal = 0
        Me.txtサイト４.NnsDefault = ""
        Me.txtサイト４.NnsErrValue = False
        Me.txtサイト４.NnsExitCheck = True
        Me.txtサイト４.NnsFormat = ""
        Me.txtサイト４.NnsMaxByte = 3
        Me.txtサイト４.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト４.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtサイト４.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト４.NnsNextFocus = False
        Me.txtサイト４.NnsOnlyChar = ""
        Me.txtサイト４.NnsSelAll = True
        Me.txtサイト４.Nnsﾏｲﾅｽ = False
        Me.txtサイト４.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト４.TabIndex = 131
        Me.txtサイト４.Tag = "51"
        Me.txtサイト４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト３
        '
        Me.txtサイト３.AcceptsReturn = True
        Me.txtサイト３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト３.HideSelection = False
        Me.txtサイト３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト３.Location = New System.Drawing.Point(358, 206)
        Me.txtサイト３.MaxLength = 3
        Me.txtサイト３.Name = "txtサイト３"
        Me.txtサイト３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtサイト３.NnsDecimal = 0
        Me.txtサイト３.NnsDefault = ""
        Me.txtサイト３.NnsErrValue = False
        Me.txtサイト３.NnsExitCheck = True
        Me.txtサイト３.NnsFormat = "#0"
        Me.txtサイト３.NnsMaxByte = 3
        Me.txtサイト３.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtサイト３.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト３.NnsNextFocus = False
        Me.txtサイト３.NnsOnlyChar = ""
        Me.txtサイト３.NnsSelAll = True
        Me.txtサイト３.Nnsﾏｲﾅｽ = False
        Me.txtサイト３.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト３.TabIndex = 130
        Me.txtサイト３.Tag = "49"
        Me.txtサイト３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtサイト２
        '
        Me.txtサイト２.AcceptsReturn = True
        Me.txtサイト２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト２.HideSelection = False
        Me.txtサイト２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト２.Location = New System.Drawing.Point(261, 206)
        Me.txtサイト２.MaxLength = 3
        Me.txtサイト２.Name = "txtサイト２"
        Me.txtサイト２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtサイト２.NnsDecimal = 0
        Me.txtサイト２.NnsDefault = ""
        Me.txtサイト２.NnsErrValue = False
        Me.txtサイト２.NnsExitCheck = True
        Me.txtサイト２.NnsFormat = "#0"
        Me.txtサイト２.NnsMaxByte = 3
        Me.txtサイト２.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtサイト２.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト２.NnsNextFocus = False
        Me.txtサイト２.NnsOnlyChar = ""
        Me.txtサイト２.NnsSelAll = True
        Me.txtサイト２.Nnsﾏｲﾅｽ = False
        Me.txtサイト２.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト２.TabIndex = 129
        Me.txtサイト２.Tag = "47"
        Me.txtサイト２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日４
        '
        Me.txt締日４.AcceptsReturn = True
        Me.txt締日４.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日４.HideSelection = False
        Me.txt締日４.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日４.Location = New System.Drawing.Point(455, 184)
        Me.txt締日４.MaxLength = 2
        Me.txt締日４.Name = "txt締日４"
        Me.txt締日４.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt締日４.NnsDecimal = 0
        Me.txt締日４.NnsDefault = ""
        Me.txt締日４.NnsErrValue = False
        Me.txt締日４.NnsExitCheck = True
        Me.txt締日４.NnsFormat = "#0"
        Me.txt締日４.NnsMaxByte = 2
        Me.txt締日４.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日４.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日４.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt締日４.NnsMsg = "入力は 0-99 です。"
        Me.txt締日４.NnsNextFocus = False
        Me.txt締日４.NnsOnlyChar = ""
        Me.txt締日４.NnsSelAll = True
        Me.txt締日４.Nnsﾏｲﾅｽ = False
        Me.txt締日４.Size = New System.Drawing.Size(100, 22)
        Me.txt締日４.TabIndex = 128
        Me.txt締日４.Tag = "50"
        Me.txt締日４.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日３
        '
        Me.txt締日３.AcceptsReturn = True
        Me.txt締日３.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日３.HideSelection = False
        Me.txt締日３.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日３.Location = New System.Drawing.Point(358, 184)
        Me.txt締日３.MaxLength = 2
        Me.txt締日３.Name = "txt締日３"
        Me.txt締日３.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt締日３.NnsDecimal = 0
        Me.txt締日３.NnsDefault = ""
        Me.txt締日３.NnsErrValue = False
        Me.txt締日３.NnsExitCheck = True
        Me.txt締日３.NnsFormat = "#0"
        Me.txt締日３.NnsMaxByte = 2
        Me.txt締日３.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日３.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日３.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt締日３.NnsMsg = "入力は 0-99 です。"
        Me.txt締日３.NnsNextFocus = False
        Me.txt締日３.NnsOnlyChar = ""
        Me.txt締日３.NnsSelAll = True
        Me.txt締日３.Nnsﾏｲﾅｽ = False
        Me.txt締日３.Size = New System.Drawing.Size(100, 22)
        Me.txt締日３.TabIndex = 127
        Me.txt締日３.Tag = "48"
        Me.txt締日３.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt締日２
        '
        Me.txt締日２.AcceptsReturn = True
        Me.txt締日２.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日２.HideSelection = False
        Me.txt締日２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日２.Location = New System.Drawing.Point(261, 184)
        Me.txt締日２.MaxLength = 2
        Me.txt締日２.Name = "txt締日２"
        Me.txt締日２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt締日２.NnsDecimal = 0
        Me.txt締日２.NnsDefault = ""
        Me.txt締日２.NnsErrValue = False
        Me.txt締日２.NnsExitCheck = True
        Me.txt締日２.NnsFormat = "#0"
        Me.txt締日２.NnsMaxByte = 2
        Me.txt締日２.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt締日２.NnsMsg = "入力は 0-99 です。"
        Me.txt締日２.NnsNextFocus = False
        Me.txt締日２.NnsOnlyChar = ""
        Me.txt締日２.NnsSelAll = True
        Me.txt締日２.Nnsﾏｲﾅｽ = False
        Me.txt締日２.Size = New System.Drawing.Size(100, 22)
        Me.txt締日２.TabIndex = 126
        Me.txt締日２.Tag = "46"
        Me.txt締日２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblタイトル４
        '
        Me.lblタイトル４.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル４.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル４.Location = New System.Drawing.Point(455, 162)
        Me.lblタイトル４.Name = "lblタイトル４"
        Me.lblタイトル４.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル４.TabIndex = 125
        Me.lblタイトル４.Text = "④"
        Me.lblタイトル４.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル３
        '
        Me.lblタイトル３.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル３.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル３.Location = New System.Drawing.Point(358, 162)
        Me.lblタイトル３.Name = "lblタイトル３"
        Me.lblタイトル３.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル３.TabIndex = 124
        Me.lblタイトル３.Text = "③"
        Me.lblタイトル３.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル２
        '
        Me.lblタイトル２.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル２.Location = New System.Drawing.Point(261, 162)
        Me.lblタイトル２.Name = "lblタイトル２"
        Me.lblタイトル２.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル２.TabIndex = 123
        Me.lblタイトル２.Text = "②"
        Me.lblタイトル２.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル１
        '
        Me.lblタイトル１.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル１.Location = New System.Drawing.Point(165, 162)
        Me.lblタイトル１.Name = "lblタイトル１"
        Me.lblタイトル１.Size = New System.Drawing.Size(100, 22)
        Me.lblタイトル１.TabIndex = 122
        Me.lblタイトル１.Text = "①"
        Me.lblタイトル１.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblタイトル０
        '
        Me.lblタイトル０.BackColor = System.Drawing.Color.Transparent
        Me.lblタイトル０.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblタイトル０.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル０.Location = New System.Drawing.Point(3, 162)
        Me.lblタイトル０.Name = "lblタイトル０"
        Me.lblタイトル０.Size = New System.Drawing.Size(166, 22)
        Me.lblタイトル０.TabIndex = 121
        Me.lblタイトル０.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtサイト１
        '
        Me.txtサイト１.AcceptsReturn = True
        Me.txtサイト１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtサイト１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサイト１.HideSelection = False
        Me.txtサイト１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサイト１.Location = New System.Drawing.Point(165, 206)
        Me.txtサイト１.MaxLength = 3
        Me.txtサイト１.Name = "txtサイト１"
        Me.txtサイト１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtサイト１.NnsDecimal = 0
        Me.txtサイト１.NnsDefault = ""
        Me.txtサイト１.NnsErrValue = False
        Me.txtサイト１.NnsExitCheck = True
        Me.txtサイト１.NnsFormat = "#0"
        Me.txtサイト１.NnsMaxByte = 3
        Me.txtサイト１.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtサイト１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtサイト１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtサイト１.NnsMsg = "入力は 0-999 です。"
        Me.txtサイト１.NnsNextFocus = False
        Me.txtサイト１.NnsOnlyChar = ""
        Me.txtサイト１.NnsSelAll = True
        Me.txtサイト１.Nnsﾏｲﾅｽ = False
        Me.txtサイト１.Size = New System.Drawing.Size(100, 22)
        Me.txtサイト１.TabIndex = 119
        Me.txtサイト１.Tag = "45"
        Me.txtサイト１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblサイト
        '
        Me.lblサイト.BackColor = System.Drawing.Color.Transparent
        Me.lblサイト.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサイト.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサイト.Location = New System.Drawing.Point(3, 206)
        Me.lblサイト.Name = "lblサイト"
        Me.lblサイト.Size = New System.Drawing.Size(166, 22)
        Me.lblサイト.TabIndex = 120
        Me.lblサイト.Text = "サイト :"
        Me.lblサイト.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt締日１
        '
        Me.txt締日１.AcceptsReturn = True
        Me.txt締日１.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt締日１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締日１.HideSelection = False
        Me.txt締日１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締日１.Location = New System.Drawing.Point(165, 184)
        Me.txt締日１.MaxLength = 2
        Me.txt締日１.Name = "txt締日１"
        Me.txt締日１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt締日１.NnsDecimal = 0
        Me.txt締日１.NnsDefault = ""
        Me.txt締日１.NnsErrValue = False
        Me.txt締日１.NnsExitCheck = True
        Me.txt締日１.NnsFormat = "#0"
        Me.txt締日１.NnsMaxByte = 2
        Me.txt締日１.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt締日１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締日１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt締日１.NnsMsg = "入力は 0-99 です。"
        Me.txt締日１.NnsNextFocus = False
        Me.txt締日１.NnsOnlyChar = ""
        Me.txt締日１.NnsSelAll = True
        Me.txt締日１.Nnsﾏｲﾅｽ = False
        Me.txt締日１.Size = New System.Drawing.Size(100, 22)
        Me.txt締日１.TabIndex = 117
        Me.txt締日１.Tag = "44"
        Me.txt締日１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl締日
        '
        Me.lbl締日.BackColor = System.Drawing.Color.Transparent
        Me.lbl締日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締日.Location = New System.Drawing.Point(3, 184)
        Me.lbl締日.Name = "lbl締日"
        Me.lbl締日.Size = New System.Drawing.Size(166, 22)
        Me.lbl締日.TabIndex = 118
        Me.lbl締日.Text = "締日 :"
        Me.lbl締日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt限度額
        '
        Me.txt限度額.AcceptsReturn = True
        Me.txt限度額.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt限度額.HideSelection = False
        Me.txt限度額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt限度額.Location = New System.Drawing.Point(175, 103)
        Me.txt限度額.MaxLength = 8
        Me.txt限度額.Name = "txt限度額"
        Me.txt限度額.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt限度額.NnsDecimal = 0
        Me.txt限度額.NnsDefault = ""
        Me.txt限度額.NnsErrValue = False
        Me.txt限度額.NnsExitCheck = True
        Me.txt限度額.NnsFormat = "#,##0"
        Me.txt限度額.NnsMaxByte = 8
        Me.txt限度額.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt限度額.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt限度額.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt限度額.NnsMsg = "入力は 0-99999999 です。"
        Me.txt限度額.NnsNextFocus = False
        Me.txt限度額.NnsOnlyChar = ""
        Me.txt限度額.NnsSelAll = True
        Me.txt限度額.Nnsﾏｲﾅｽ = False
        Me.txt限度額.Size = New System.Drawing.Size(100, 22)
        Me.txt限度額.TabIndex = 115
        Me.txt限度額.Tag = "43"
        Me.txt限度額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl限度額
        '
        Me.lbl限度額.BackColor = System.Drawing.Color.Transparent
        Me.lbl限度額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl限度額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl限度額.Location = New System.Drawing.Point(3, 103)
        Me.lbl限度額.Name = "lbl限度額"
        Me.lbl限度額.Size = New System.Drawing.Size(166, 22)
        Me.lbl限度額.TabIndex = 116
        Me.lbl限度額.Text = "限度額 :"
        Me.lbl限度額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt得意先
        '
        Me.txt得意先.AcceptsReturn = True
        Me.txt得意先.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt得意先.HideSelection = False
        Me.txt得意先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt得意先.Location = New System.Drawing.Point(749, 220)
        Me.txt得意先.MaxLength = 2
        Me.txt得意先.Name = "txt得意先"
        Me.txt得意先.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt得意先.NnsDecimal = 0
        Me.txt得意先.NnsDefault = ""
        Me.txt得意先.NnsErrValue = False
        Me.txt得意先.NnsExitCheck = True
        Me.txt得意先.NnsFormat = ""
        Me.txt得意先.NnsMaxByte = 2
        Me.txt得意先.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt得意先.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt得意先.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt得意先.NnsMsg = "入力は 0-99 です。"
        Me.txt得意先.NnsNextFocus = False
        Me.txt得意先.NnsOnlyChar = ""
        Me.txt得意先.NnsSelAll = True
        Me.txt得意先.Nnsﾏｲﾅｽ = False
        Me.txt得意先.Size = New System.Drawing.Size(100, 22)
        Me.txt得意先.TabIndex = 113
        Me.txt得意先.Tag = "42"
        Me.txt得意先.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl得意先
        '
        Me.lbl得意先.BackColor = System.Drawing.Color.Transparent
        Me.lbl得意先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先.Location = New System.Drawing.Point(577, 220)
        Me.lbl得意先.Name = "lbl得意先"
        Me.lbl得意先.Size = New System.Drawing.Size(166, 22)
        Me.lbl得意先.TabIndex = 114
        Me.lbl得意先.Text = "得意先区分 :"
        Me.lbl得意先.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売掛親コード
        '
        Me.txt売掛親コード.AcceptsReturn = True
        Me.txt売掛親コード.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売掛親コード.HideSelection = False
        Me.txt売掛親コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売掛親コード.Location = New System.Drawing.Point(175, 75)
        Me.txt売掛親コード.MaxLength = 13
        Me.txt売掛親コード.Name = "txt売掛親コード"
        Me.txt売掛親コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt売掛親コード.NnsDecimal = 0
        Me.txt売掛親コード.NnsDefault = ""
        Me.txt売掛親コード.NnsErrValue = False
        Me.txt売掛親コード.NnsExitCheck = True
        Me.txt売掛親コード.NnsFormat = ""
        Me.txt売掛親コード.NnsMaxByte = 13
        Me.txt売掛親コード.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt売掛親コード.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売掛親コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt売掛親コード.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt売掛親コード.NnsNextFocus = False
        Me.txt売掛親コード.NnsOnlyChar = ""
        Me.txt売掛親コード.NnsSelAll = True
        Me.txt売掛親コード.Nnsﾏｲﾅｽ = False
        Me.txt売掛親コード.Size = New System.Drawing.Size(100, 22)
        Me.txt売掛親コード.TabIndex = 111
        Me.txt売掛親コード.Tag = "41"
        Me.txt売掛親コード.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl売掛親コード
        '
        Me.lbl売掛親コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl売掛親コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛親コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛親コード.Location = New System.Drawing.Point(3, 74)
        Me.lbl売掛親コード.Name = "lbl売掛親コード"
        Me.lbl売掛親コード.Size = New System.Drawing.Size(166, 22)
        Me.lbl売掛親コード.TabIndex = 112
        Me.lbl売掛親コード.Text = "売掛親コード :"
        Me.lbl売掛親コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk売掛
        '
        Me.chk売掛.AutoSize = True
        Me.chk売掛.Location = New System.Drawing.Point(72, 46)
        Me.chk売掛.Name = "chk売掛"
        Me.chk売掛.Size = New System.Drawing.Size(97, 19)
        Me.chk売掛.TabIndex = 110
        Me.chk売掛.Tag = "40"
        Me.chk売掛.Text = "売掛しない"
        Me.chk売掛.UseVisualStyleBackColor = True
        '
        'txtポイントランク
        '
        Me.txtポイントランク.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtポイントランク.HideSelection = False
        Me.txtポイントランク.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtポイントランク.Location = New System.Drawing.Point(749, 133)
        Me.txtポイントランク.MaxLength = 1
        Me.txtポイントランク.Name = "txtポイントランク"
        Me.txtポイントランク.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtポイントランク.NnsDecimal = 0
        Me.txtポイントランク.NnsDefault = ""
        Me.txtポイントランク.NnsErrValue = False
        Me.txtポイントランク.NnsExitCheck = True
        Me.txtポイントランク.NnsFormat = "#0"
        Me.txtポイントランク.NnsMaxByte = 1
        Me.txtポイントランク.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtポイントランク.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtポイントランク.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txtポイントランク.NnsMsg = "入力は 0-9 です。"
        Me.txtポイントランク.NnsNextFocus = False
        Me.txtポイントランク.NnsOnlyChar = ""
        Me.txtポイントランク.NnsSelAll = True
        Me.txtポイントランク.Nnsﾏｲﾅｽ = False
        Me.txtポイントランク.Size = New System.Drawing.Size(80, 22)
        Me.txtポイントランク.TabIndex = 133
        Me.txtポイントランク.Tag = "32"
        Me.txtポイントランク.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtポイントランク.Visible = False
        '
        'lblポイントランク
        '
        Me.lblポイントランク.BackColor = System.Drawing.Color.Transparent
        Me.lblポイントランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイントランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイントランク.Location = New System.Drawing.Point(577, 133)
        Me.lblポイントランク.Name = "lblポイントランク"
        Me.lblポイントランク.Size = New System.Drawing.Size(166, 22)
        Me.lblポイントランク.TabIndex = 134
        Me.lblポイントランク.Text = "ポイントランク :"
        Me.lblポイントランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblポイントランク.Visible = False
        '
        'txt最終ポイント時間
        '
        Me.txt最終ポイント時間.AcceptsReturn = True
        Me.txt最終ポイント時間.AcceptsTab = True
        Me.txt最終ポイント時間.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ポイント時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ポイント時間.HideSelection = False
        Me.txt最終ポイント時間.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ポイント時間.Location = New System.Drawing.Point(749, 104)
        Me.txt最終ポイント時間.MaxLength = 8
        Me.txt最終ポイント時間.Name = "txt最終ポイント時間"
        Me.txt最終ポイント時間.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt最終ポイント時間.NnsDecimal = 0
        Me.txt最終ポイント時間.NnsDefault = ""
        Me.txt最終ポイント時間.NnsErrValue = False
        Me.txt最終ポイント時間.NnsExitCheck = True
        Me.txt最終ポイント時間.NnsFormat = "00:00:00"
        Me.txt最終ポイント時間.NnsMaxByte = 8
        Me.txt最終ポイント時間.NnsMaxValue = New Decimal(New Integer() {235959, 0, 0, 0})
        Me.txt最終ポイント時間.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終ポイント時間.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.時刻
        Me.txt最終ポイント時間.NnsMsg = "入力は時間です。"
        Me.txt最終ポイント時間.NnsNextFocus = False
        Me.txt最終ポイント時間.NnsOnlyChar = ""
        Me.txt最終ポイント時間.NnsSelAll = True
        Me.txt最終ポイント時間.Nnsﾏｲﾅｽ = False
        Me.txt最終ポイント時間.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ポイント時間.TabIndex = 142
        Me.txt最終ポイント時間.Tag = "54"
        Me.txt最終ポイント時間.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt最終ポイント時間.Visible = False
        '
        'lbl最終ポイント時間
        '
        Me.lbl最終ポイント時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ポイント時間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ポイント時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ポイント時間.Location = New System.Drawing.Point(577, 104)
        Me.lbl最終ポイント時間.Name = "lbl最終ポイント時間"
        Me.lbl最終ポイント時間.Size = New System.Drawing.Size(166, 22)
        Me.lbl最終ポイント時間.TabIndex = 141
        Me.lbl最終ポイント時間.Text = "最終ﾎﾟｲﾝﾄ時間 :"
        Me.lbl最終ポイント時間.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終ポイント時間.Visible = False
        '
        'txt最終ﾎﾟｲﾝﾄ
        '
        Me.txt最終ﾎﾟｲﾝﾄ.AcceptsReturn = True
        Me.txt最終ﾎﾟｲﾝﾄ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ﾎﾟｲﾝﾄ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ﾎﾟｲﾝﾄ.HideSelection = False
        Me.txt最終ﾎﾟｲﾝﾄ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ﾎﾟｲﾝﾄ.Location = New System.Drawing.Point(749, 47)
        Me.txt最終ﾎﾟｲﾝﾄ.MaxLength = 9
        Me.txt最終ﾎﾟｲﾝﾄ.Name = "txt最終ﾎﾟｲﾝﾄ"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt最終ﾎﾟｲﾝﾄ.NnsDecimal = 0
        Me.txt最終ﾎﾟｲﾝﾄ.NnsDefault = ""
        Me.txt最終ﾎﾟｲﾝﾄ.NnsErrValue = False
        Me.txt最終ﾎﾟｲﾝﾄ.NnsExitCheck = True
        Me.txt最終ﾎﾟｲﾝﾄ.NnsFormat = "#,##0"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMaxByte = 9
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt最終ﾎﾟｲﾝﾄ.NnsMsg = "入力は 0-999999999 です。"
        Me.txt最終ﾎﾟｲﾝﾄ.NnsNextFocus = False
        Me.txt最終ﾎﾟｲﾝﾄ.NnsOnlyChar = ""
        Me.txt最終ﾎﾟｲﾝﾄ.NnsSelAll = True
        Me.txt最終ﾎﾟｲﾝﾄ.Nnsﾏｲﾅｽ = False
        Me.txt最終ﾎﾟｲﾝﾄ.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ﾎﾟｲﾝﾄ.TabIndex = 140
        Me.txt最終ﾎﾟｲﾝﾄ.Tag = "55"
        Me.txt最終ﾎﾟｲﾝﾄ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終ﾎﾟｲﾝﾄ更新日
        '
        Me.txt最終ﾎﾟｲﾝﾄ更新日.AcceptsReturn = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終ﾎﾟｲﾝﾄ更新日.HideSelection = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Location = New System.Drawing.Point(749, 75)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.MaxLength = 10
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Name = "txt最終ﾎﾟｲﾝﾄ更新日"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsDecimal = 0
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsDefault = ""
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsErrValue = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsExitCheck = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsFormat = "0000/00/00"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMaxByte = 10
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsMsg = "入力は日付です。"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsNextFocus = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsOnlyChar = ""
        Me.txt最終ﾎﾟｲﾝﾄ更新日.NnsSelAll = True
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Nnsﾏｲﾅｽ = False
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Size = New System.Drawing.Size(100, 22)
        Me.txt最終ﾎﾟｲﾝﾄ更新日.TabIndex = 139
        Me.txt最終ﾎﾟｲﾝﾄ更新日.Tag = "54"
        Me.txt最終ﾎﾟｲﾝﾄ更新日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt売価区分
        '
        Me.txt売価区分.AcceptsReturn = True
        Me.txt売価区分.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売価区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売価区分.HideSelection = False
        Me.txt売価区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売価区分.Location = New System.Drawing.Point(749, 162)
        Me.txt売価区分.MaxLength = 1
        Me.txt売価区分.Name = "txt売価区分"
        Me.txt売価区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt売価区分.NnsDecimal = 0
        Me.txt売価区分.NnsDefault = ""
        Me.txt売価区分.NnsErrValue = False
        Me.txt売価区分.NnsExitCheck = True
        Me.txt売価区分.NnsFormat = ""
        Me.txt売価区分.NnsMaxByte = 1
        Me.txt売価区分.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt売価区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売価区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt売価区分.NnsMsg = "入力は 0-9 です。"
        Me.txt売価区分.NnsNextFocus = False
        Me.txt売価区分.NnsOnlyChar = ""
        Me.txt売価区分.NnsSelAll = True
        Me.txt売価区分.Nnsﾏｲﾅｽ = False
        Me.txt売価区分.Size = New System.Drawing.Size(100, 22)
        Me.txt売価区分.TabIndex = 138
        Me.txt売価区分.Tag = "53"
        Me.txt売価区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl最終ﾎﾟｲﾝﾄ
        '
        Me.lbl最終ﾎﾟｲﾝﾄ.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ﾎﾟｲﾝﾄ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ﾎﾟｲﾝﾄ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ﾎﾟｲﾝﾄ.Location = New System.Drawing.Point(577, 46)
        Me.lbl最終ﾎﾟｲﾝﾄ.Name = "lbl最終ﾎﾟｲﾝﾄ"
        Me.lbl最終ﾎﾟｲﾝﾄ.Size = New System.Drawing.Size(166, 22)
        Me.lbl最終ﾎﾟｲﾝﾄ.TabIndex = 135
        Me.lbl最終ﾎﾟｲﾝﾄ.Text = "最終ﾎﾟｲﾝﾄ :"
        Me.lbl最終ﾎﾟｲﾝﾄ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl最終ポイント更新日
        '
        Me.lbl最終ポイント更新日.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終ポイント更新日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終ポイント更新日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終ポイント更新日.Location = New System.Drawing.Point(577, 75)
        Me.lbl最終ポイント更新日.Name = "lbl最終ポイント更新日"
        Me.lbl最終ポイント更新日.Size = New System.Drawing.Size(166, 22)
        Me.lbl最終ポイント更新日.TabIndex = 136
        Me.lbl最終ポイント更新日.Text = "最終ﾎﾟｲﾝﾄ更新日 :"
        Me.lbl最終ポイント更新日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl売価区分
        '
        Me.lbl売価区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl売価区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売価区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売価区分.Location = New System.Drawing.Point(577, 162)
        Me.lbl売価区分.Name = "lbl売価区分"
        Me.lbl売価区分.Size = New System.Drawing.Size(166, 22)
        Me.lbl売価区分.TabIndex = 137
        Me.lbl売価区分.Text = "売価区分 :"
        Me.lbl売価区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl紹介者名
        '
        Me.lbl紹介者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl紹介者名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者名.Location = New System.Drawing.Point(857, 249)
        Me.lbl紹介者名.Name = "lbl紹介者名"
        Me.lbl紹介者名.Size = New System.Drawing.Size(144, 20)
        Me.lbl紹介者名.TabIndex = 148
        Me.lbl紹介者名.Text = "紹介者名"
        Me.lbl紹介者名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl親番号名
        '
        Me.lbl親番号名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl親番号名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号名.Location = New System.Drawing.Point(858, 192)
        Me.lbl親番号名.Name = "lbl親番号名"
        Me.lbl親番号名.Size = New System.Drawing.Size(144, 20)
        Me.lbl親番号名.TabIndex = 147
        Me.lbl親番号名.Text = "親番号名"
        Me.lbl親番号名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt紹介者
        '
        Me.txt紹介者.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt紹介者.HideSelection = False
        Me.txt紹介者.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt紹介者.Location = New System.Drawing.Point(749, 249)
        Me.txt紹介者.MaxLength = 13
        Me.txt紹介者.Name = "txt紹介者"
        Me.txt紹介者.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt紹介者.NnsDecimal = 0
        Me.txt紹介者.NnsDefault = "0"
        Me.txt紹介者.NnsErrValue = False
        Me.txt紹介者.NnsExitCheck = True
        Me.txt紹介者.NnsFormat = ""
        Me.txt紹介者.NnsMaxByte = 13
        Me.txt紹介者.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt紹介者.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt紹介者.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt紹介者.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt紹介者.NnsNextFocus = False
        Me.txt紹介者.NnsOnlyChar = ""
        Me.txt紹介者.NnsSelAll = True
        Me.txt紹介者.Nnsﾏｲﾅｽ = False
        Me.txt紹介者.Size = New System.Drawing.Size(103, 22)
        Me.txt紹介者.TabIndex = 146
        Me.txt紹介者.Tag = "22"
        Me.txt紹介者.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt親番号
        '
        Me.txt親番号.AcceptsReturn = True
        Me.txt親番号.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt親番号.HideSelection = False
        Me.txt親番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt親番号.Location = New System.Drawing.Point(749, 191)
        Me.txt親番号.MaxLength = 13
        Me.txt親番号.Name = "txt親番号"
        Me.txt親番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt親番号.NnsDecimal = 0
        Me.txt親番号.NnsDefault = ""
        Me.txt親番号.NnsErrValue = False
        Me.txt親番号.NnsExitCheck = True
        Me.txt親番号.NnsFormat = ""
        Me.txt親番号.NnsMaxByte = 13
        Me.txt親番号.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt親番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt親番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt親番号.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt親番号.NnsNextFocus = False
        Me.txt親番号.NnsOnlyChar = ""
        Me.txt親番号.NnsSelAll = True
        Me.txt親番号.Nnsﾏｲﾅｽ = False
        Me.txt親番号.Size = New System.Drawing.Size(103, 22)
        Me.txt親番号.TabIndex = 143
        Me.txt親番号.Tag = "18"
        Me.txt親番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl紹介者
        '
        Me.lbl紹介者.BackColor = System.Drawing.Color.Transparent
        Me.lbl紹介者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl紹介者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl紹介者.Location = New System.Drawing.Point(577, 249)
        Me.lbl紹介者.Name = "lbl紹介者"
        Me.lbl紹介者.Size = New System.Drawing.Size(166, 22)
        Me.lbl紹介者.TabIndex = 145
        Me.lbl紹介者.Text = "紹介者 :"
        Me.lbl紹介者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl親番号
        '
        Me.lbl親番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl親番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl親番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl親番号.Location = New System.Drawing.Point(577, 191)
        Me.lbl親番号.Name = "lbl親番号"
        Me.lbl親番号.Size = New System.Drawing.Size(166, 22)
        Me.lbl親番号.TabIndex = 144
        Me.lbl親番号.Text = "親番号 :"
        Me.lbl親番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl売掛残高
        '
        Me.lbl売掛残高.BackColor = System.Drawing.Color.Transparent
        Me.lbl売掛残高.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛残高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛残高.Location = New System.Drawing.Point(3, 249)
        Me.lbl売掛残高.Name = "lbl売掛残高"
        Me.lbl売掛残高.Size = New System.Drawing.Size(166, 22)
        Me.lbl売掛残高.TabIndex = 116
        Me.lbl売掛残高.Text = "売掛残高 :"
        Me.lbl売掛残高.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売掛残高
        '
        Me.txt売掛残高.AcceptsReturn = True
        Me.txt売掛残高.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt売掛残高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売掛残高.HideSelection = False
        Me.txt売掛残高.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売掛残高.Location = New System.Drawing.Point(175, 249)
        Me.txt売掛残高.MaxLength = 9
        Me.txt売掛残高.Name = "txt売掛残高"
        Me.txt売掛残高.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt売掛残高.NnsDecimal = 0
        Me.txt売掛残高.NnsDefault = ""
        Me.txt売掛残高.NnsErrValue = False
        Me.txt売掛残高.NnsExitCheck = True
        Me.txt売掛残高.NnsFormat = "#,##0"
        Me.txt売掛残高.NnsMaxByte = 9
        Me.txt売掛残高.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt売掛残高.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売掛残高.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt売掛残高.NnsMsg = "入力は 0-999999999 です。"
        Me.txt売掛残高.NnsNextFocus = False
        Me.txt売掛残高.NnsOnlyChar = ""
        Me.txt売掛残高.NnsSelAll = True
        Me.txt売掛残高.Nnsﾏｲﾅｽ = False
        Me.txt売掛残高.Size = New System.Drawing.Size(100, 22)
        Me.txt売掛残高.TabIndex = 115
        Me.txt売掛残高.Tag = "43"
        Me.txt売掛残高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageUrikakePoint
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.lbl紹介者名)
        Me.Controls.Add(Me.lbl親番号名)
        Me.Controls.Add(Me.txt紹介者)
        Me.Controls.Add(Me.txt親番号)
        Me.Controls.Add(Me.lbl紹介者)
        Me.Controls.Add(Me.lbl親番号)
        Me.Controls.Add(Me.txt最終ポイント時間)
        Me.Controls.Add(Me.lbl最終ポイント時間)
        Me.Controls.Add(Me.txt最終ﾎﾟｲﾝﾄ)
        Me.Controls.Add(Me.txt最終ﾎﾟｲﾝﾄ更新日)
        Me.Controls.Add(Me.txt売価区分)
        Me.Controls.Add(Me.lbl最終ﾎﾟｲﾝﾄ)
        Me.Controls.Add(Me.lbl最終ポイント更新日)
        Me.Controls.Add(Me.lbl売価区分)
        Me.Controls.Add(Me.txtポイントランク)
        Me.Controls.Add(Me.lblポイントランク)
        Me.Controls.Add(Me.lbl売掛親名)
        Me.Controls.Add(Me.txtサイト４)
        Me.Controls.Add(Me.txtサイト３)
        Me.Controls.Add(Me.txtサイト２)
        Me.Controls.Add(Me.txt締日４)
        Me.Controls.Add(Me.txt締日３)
        Me.Controls.Add(Me.txt締日２)
        Me.Controls.Add(Me.lblタイトル４)
        Me.Controls.Add(Me.lblタイトル３)
        Me.Controls.Add(Me.lblタイトル２)
        Me.Controls.Add(Me.lblタイトル１)
        Me.Controls.Add(Me.lblタイトル０)
        Me.Controls.Add(Me.txtサイト１)
        Me.Controls.Add(Me.lblサイト)
        Me.Controls.Add(Me.txt締日１)
        Me.Controls.Add(Me.lbl締日)
        Me.Controls.Add(Me.txt売掛残高)
        Me.Controls.Add(Me.txt限度額)
        Me.Controls.Add(Me.lbl売掛残高)
        Me.Controls.Add(Me.lbl限度額)
        Me.Controls.Add(Me.txt得意先)
        Me.Controls.Add(Me.lbl得意先)
        Me.Controls.Add(Me.txt売掛親コード)
        Me.Controls.Add(Me.lbl売掛親コード)
        Me.Controls.Add(Me.chk売掛)
        Me.Controls.Add(Me.txt顧客名)
        Me.Controls.Add(Me.lbl顧客名)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "TabPageUrikakePoint"
        Me.Size = New System.Drawing.Size(1004, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txt顧客名 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl顧客名 As System.Windows.Forms.Label
    Friend WithEvents lbl売掛親名 As System.Windows.Forms.Label
    Private WithEvents txtサイト４ As NnsTextBox.NnsTextBox
    Private WithEvents txtサイト３ As NnsTextBox.NnsTextBox
    Private WithEvents txtサイト２ As NnsTextBox.NnsTextBox
    Private WithEvents txt締日４ As NnsTextBox.NnsTextBox
    Private WithEvents txt締日３ As NnsTextBox.NnsTextBox
    Private WithEvents txt締日２ As NnsTextBox.NnsTextBox
    Friend WithEvents lblタイトル４ As System.Windows.Forms.Label
    Friend WithEvents lblタイトル３ As System.Windows.Forms.Label
    Friend WithEvents lblタイトル２ As System.Windows.Forms.Label
    Friend WithEvents lblタイトル１ As System.Windows.Forms.Label
    Friend WithEvents lblタイトル０ As System.Windows.Forms.Label
    Private WithEvents txtサイト１ As NnsTextBox.NnsTextBox
    Friend WithEvents lblサイト As System.Windows.Forms.Label
    Private WithEvents txt締日１ As NnsTextBox.NnsTextBox
    Friend WithEvents lbl締日 As System.Windows.Forms.Label
    Private WithEvents txt限度額 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl限度額 As System.Windows.Forms.Label
    Private WithEvents txt得意先 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl得意先 As System.Windows.Forms.Label
    Private WithEvents txt売掛親コード As NnsTextBox.NnsTextBox
    Friend WithEvents lbl売掛親コード As System.Windows.Forms.Label
    Friend WithEvents chk売掛 As System.Windows.Forms.CheckBox
    Private WithEvents txtポイントランク As NnsTextBox.NnsTextBox
    Friend WithEvents lblポイントランク As System.Windows.Forms.Label
    Private WithEvents txt最終ポイント時間 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl最終ポイント時間 As System.Windows.Forms.Label
    Private WithEvents txt最終ﾎﾟｲﾝﾄ As NnsTextBox.NnsTextBox
    Private WithEvents txt最終ﾎﾟｲﾝﾄ更新日 As NnsTextBox.NnsTextBox
    Private WithEvents txt売価区分 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl最終ﾎﾟｲﾝﾄ As System.Windows.Forms.Label
    Friend WithEvents lbl最終ポイント更新日 As System.Windows.Forms.Label
    Friend WithEvents lbl売価区分 As System.Windows.Forms.Label
    Friend WithEvents lbl紹介者名 As System.Windows.Forms.Label
    Friend WithEvents lbl親番号名 As System.Windows.Forms.Label
    Private WithEvents txt紹介者 As NnsTextBox.NnsTextBox
    Private WithEvents txt親番号 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl紹介者 As System.Windows.Forms.Label
    Friend WithEvents lbl親番号 As System.Windows.Forms.Label
    Friend WithEvents lbl売掛残高 As System.Windows.Forms.Label
    Private WithEvents txt売掛残高 As NnsTextBox.NnsTextBox

End Class
