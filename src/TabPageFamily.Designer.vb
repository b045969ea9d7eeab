<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabPageFamily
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
        Me.lbl家族構成 = New System.Windows.Forms.Label()
        Me.lbl続柄 = New System.Windows.Forms.Label()
        Me.lbl家族名 = New System.Windows.Forms.Label()
        Me.lbl誕生日 = New System.Windows.Forms.Label()
        Me.lbl備考 = New System.Windows.Forms.Label()
        Me.txt家族名1 = New NnsTextBox.NnsTextBox()
        Me.txt続柄1 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日1 = New NnsTextBox.NnsTextBox()
        Me.txt備考1 = New NnsTextBox.NnsTextBox()
        Me.txt家族名2 = New NnsTextBox.NnsTextBox()
        Me.txt備考2 = New NnsTextBox.NnsTextBox()
        Me.txt続柄2 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日2 = New NnsTextBox.NnsTextBox()
        Me.txt家族名3 = New NnsTextBox.NnsTextBox()
        Me.txt備考3 = New NnsTextBox.NnsTextBox()
        Me.txt続柄3 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日3 = New NnsTextBox.NnsTextBox()
        Me.txt家族名4 = New NnsTextBox.NnsTextBox()
        Me.txt備考4 = New NnsTextBox.NnsTextBox()
        Me.txt続柄4 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日4 = New NnsTextBox.NnsTextBox()
        Me.txt家族名5 = New NnsTextBox.NnsTextBox()
        Me.txt備考5 = New NnsTextBox.NnsTextBox()
        Me.txt続柄5 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日5 = New NnsTextBox.NnsTextBox()
        Me.txt家族名6 = New NnsTextBox.NnsTextBox()
        Me.txt備考6 = New NnsTextBox.NnsTextBox()
        Me.txt続柄6 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日6 = New NnsTextBox.NnsTextBox()
        Me.txt家族名7 = New NnsTextBox.NnsTextBox()
        Me.txt備考7 = New NnsTextBox.NnsTextBox()
        Me.txt続柄7 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日7 = New NnsTextBox.NnsTextBox()
        Me.txt家族名8 = New NnsTextBox.NnsTextBox()
        Me.txt備考8 = New NnsTextBox.NnsTextBox()
        Me.txt続柄8 = New NnsTextBox.NnsTextBox()
        Me.txt誕生日8 = New NnsTextBox.NnsTextBox()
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
        Me.txt顧客名.Location = New System.Drawing.Point(175, 9)
        Me.txt顧客名.MaxLength = 40
        Me.txt顧客名.Name = "txt顧客名"
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 40
        Me.txt顧客名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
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
        'lbl家族構成
        '
        Me.lbl家族構成.BackColor = System.Drawing.Color.Transparent
        Me.lbl家族構成.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl家族構成.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家族構成.Location = New System.Drawing.Point(3, 47)
        Me.lbl家族構成.Name = "lbl家族構成"
        Me.lbl家族構成.Size = New System.Drawing.Size(166, 22)
        Me.lbl家族構成.TabIndex = 101
        Me.lbl家族構成.Text = "家族構成 :"
        Me.lbl家族構成.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl続柄
        '
        Me.lbl続柄.BackColor = System.Drawing.Color.Transparent
        Me.lbl続柄.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl続柄.Location = New System.Drawing.Point(175, 47)
        Me.lbl続柄.Name = "lbl続柄"
        Me.lbl続柄.Size = New System.Drawing.Size(76, 22)
        Me.lbl続柄.TabIndex = 101
        Me.lbl続柄.Text = "続柄"
        Me.lbl続柄.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl家族名
        '
        Me.lbl家族名.BackColor = System.Drawing.Color.Transparent
        Me.lbl家族名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl家族名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家族名.Location = New System.Drawing.Point(257, 47)
        Me.lbl家族名.Name = "lbl家族名"
        Me.lbl家族名.Size = New System.Drawing.Size(166, 22)
        Me.lbl家族名.TabIndex = 101
        Me.lbl家族名.Text = "家族名"
        Me.lbl家族名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl誕生日
        '
        Me.lbl誕生日.BackColor = System.Drawing.Color.Transparent
        Me.lbl誕生日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl誕生日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl誕生日.Location = New System.Drawing.Point(429, 47)
        Me.lbl誕生日.Name = "lbl誕生日"
        Me.lbl誕生日.Size = New System.Drawing.Size(132, 22)
        Me.lbl誕生日.TabIndex = 101
        Me.lbl誕生日.Text = "誕生日"
        Me.lbl誕生日.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.Location = New System.Drawing.Point(567, 47)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(166, 22)
        Me.lbl備考.TabIndex = 101
        Me.lbl備考.Text = "備考"
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt家族名1
        '
        Me.txt家族名1.AcceptsReturn = True
        Me.txt家族名1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名1.HideSelection = False
        Me.txt家族名1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名1.Location = New System.Drawing.Point(257, 72)
        Me.txt家族名1.MaxLength = 20
        Me.txt家族名1.Name = "txt家族名1"
        Me.txt家族名1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名1.NnsDecimal = 0
        Me.txt家族名1.NnsDefault = ""
        Me.txt家族名1.NnsErrValue = False
        Me.txt家族名1.NnsExitCheck = True
        Me.txt家族名1.NnsFormat = ""
        Me.txt家族名1.NnsMaxByte = 20
        Me.txt家族名1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名1.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名1.NnsNextFocus = False
        Me.txt家族名1.NnsOnlyChar = ""
        Me.txt家族名1.NnsSelAll = True
        Me.txt家族名1.Nnsﾏｲﾅｽ = False
        Me.txt家族名1.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名1.TabIndex = 115
        Me.txt家族名1.Tag = "7"
        '
        'txt続柄1
        '
        Me.txt続柄1.AcceptsReturn = True
        Me.txt続柄1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄1.HideSelection = False
        Me.txt続柄1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄1.Location = New System.Drawing.Point(175, 72)
        Me.txt続柄1.MaxLength = 20
        Me.txt続柄1.Name = "txt続柄1"
        Me.txt続柄1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄1.NnsDecimal = 0
        Me.txt続柄1.NnsDefault = ""
        Me.txt続柄1.NnsErrValue = False
        Me.txt続柄1.NnsExitCheck = True
        Me.txt続柄1.NnsFormat = ""
        Me.txt続柄1.NnsMaxByte = 20
        Me.txt続柄1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄1.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄1.NnsNextFocus = False
        Me.txt続柄1.NnsOnlyChar = ""
        Me.txt続柄1.NnsSelAll = True
        Me.txt続柄1.Nnsﾏｲﾅｽ = False
        Me.txt続柄1.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄1.TabIndex = 115
        Me.txt続柄1.Tag = "7"
        '
        'txt誕生日1
        '
        Me.txt誕生日1.AcceptsReturn = True
        Me.txt誕生日1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日1.HideSelection = False
        Me.txt誕生日1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日1.Location = New System.Drawing.Point(429, 72)
        Me.txt誕生日1.MaxLength = 10
        Me.txt誕生日1.Name = "txt誕生日1"
        Me.txt誕生日1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日1.NnsDecimal = 0
        Me.txt誕生日1.NnsDefault = ""
        Me.txt誕生日1.NnsErrValue = False
        Me.txt誕生日1.NnsExitCheck = True
        Me.txt誕生日1.NnsFormat = "0000/00/00"
        Me.txt誕生日1.NnsMaxByte = 10
        Me.txt誕生日1.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日1.NnsMsg = "入力は日付です。"
        Me.txt誕生日1.NnsNextFocus = False
        Me.txt誕生日1.NnsOnlyChar = ""
        Me.txt誕生日1.NnsSelAll = True
        Me.txt誕生日1.Nnsﾏｲﾅｽ = False
        Me.txt誕生日1.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日1.TabIndex = 139
        Me.txt誕生日1.Tag = "27"
        Me.txt誕生日1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt備考1
        '
        Me.txt備考1.AcceptsReturn = True
        Me.txt備考1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考1.HideSelection = False
        Me.txt備考1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考1.Location = New System.Drawing.Point(567, 72)
        Me.txt備考1.MaxLength = 80
        Me.txt備考1.Name = "txt備考1"
        Me.txt備考1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考1.NnsDecimal = 0
        Me.txt備考1.NnsDefault = ""
        Me.txt備考1.NnsErrValue = False
        Me.txt備考1.NnsExitCheck = True
        Me.txt備考1.NnsFormat = ""
        Me.txt備考1.NnsMaxByte = 80
        Me.txt備考1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考1.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考1.NnsNextFocus = False
        Me.txt備考1.NnsOnlyChar = ""
        Me.txt備考1.NnsSelAll = True
        Me.txt備考1.Nnsﾏｲﾅｽ = False
        Me.txt備考1.Size = New System.Drawing.Size(166, 22)
        Me.txt備考1.TabIndex = 115
        Me.txt備考1.Tag = "7"
        '
        'txt家族名2
        '
        Me.txt家族名2.AcceptsReturn = True
        Me.txt家族名2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名2.HideSelection = False
        Me.txt家族名2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名2.Location = New System.Drawing.Point(257, 100)
        Me.txt家族名2.MaxLength = 20
        Me.txt家族名2.Name = "txt家族名2"
        Me.txt家族名2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名2.NnsDecimal = 0
        Me.txt家族名2.NnsDefault = ""
        Me.txt家族名2.NnsErrValue = False
        Me.txt家族名2.NnsExitCheck = True
        Me.txt家族名2.NnsFormat = ""
        Me.txt家族名2.NnsMaxByte = 20
        Me.txt家族名2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名2.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名2.NnsNextFocus = False
        Me.txt家族名2.NnsOnlyChar = ""
        Me.txt家族名2.NnsSelAll = True
        Me.txt家族名2.Nnsﾏｲﾅｽ = False
        Me.txt家族名2.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名2.TabIndex = 115
        Me.txt家族名2.Tag = "7"
        '
        'txt備考2
        '
        Me.txt備考2.AcceptsReturn = True
        Me.txt備考2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考2.HideSelection = False
        Me.txt備考2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考2.Location = New System.Drawing.Point(567, 100)
        Me.txt備考2.MaxLength = 80
        Me.txt備考2.Name = "txt備考2"
        Me.txt備考2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考2.NnsDecimal = 0
        Me.txt備考2.NnsDefault = ""
        Me.txt備考2.NnsErrValue = False
        Me.txt備考2.NnsExitCheck = True
        Me.txt備考2.NnsFormat = ""
        Me.txt備考2.NnsMaxByte = 80
        Me.txt備考2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考2.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考2.NnsNextFocus = False
        Me.txt備考2.NnsOnlyChar = ""
        Me.txt備考2.NnsSelAll = True
        Me.txt備考2.Nnsﾏｲﾅｽ = False
        Me.txt備考2.Size = New System.Drawing.Size(166, 22)
        Me.txt備考2.TabIndex = 115
        Me.txt備考2.Tag = "7"
        '
        'txt続柄2
        '
        Me.txt続柄2.AcceptsReturn = True
        Me.txt続柄2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄2.HideSelection = False
        Me.txt続柄2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄2.Location = New System.Drawing.Point(175, 100)
        Me.txt続柄2.MaxLength = 20
        Me.txt続柄2.Name = "txt続柄2"
        Me.txt続柄2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄2.NnsDecimal = 0
        Me.txt続柄2.NnsDefault = ""
        Me.txt続柄2.NnsErrValue = False
        Me.txt続柄2.NnsExitCheck = True
        Me.txt続柄2.NnsFormat = ""
        Me.txt続柄2.NnsMaxByte = 20
        Me.txt続柄2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄2.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄2.NnsNextFocus = False
        Me.txt続柄2.NnsOnlyChar = ""
        Me.txt続柄2.NnsSelAll = True
        Me.txt続柄2.Nnsﾏｲﾅｽ = False
        Me.txt続柄2.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄2.TabIndex = 115
        Me.txt続柄2.Tag = "7"
        '
        'txt誕生日2
        '
        Me.txt誕生日2.AcceptsReturn = True
        Me.txt誕生日2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日2.HideSelection = False
        Me.txt誕生日2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日2.Location = New System.Drawing.Point(429, 100)
        Me.txt誕生日2.MaxLength = 10
        Me.txt誕生日2.Name = "txt誕生日2"
        Me.txt誕生日2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日2.NnsDecimal = 0
        Me.txt誕生日2.NnsDefault = ""
        Me.txt誕生日2.NnsErrValue = False
        Me.txt誕生日2.NnsExitCheck = True
        Me.txt誕生日2.NnsFormat = "0000/00/00"
        Me.txt誕生日2.NnsMaxByte = 10
        Me.txt誕生日2.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日2.NnsMsg = "入力は日付です。"
        Me.txt誕生日2.NnsNextFocus = False
        Me.txt誕生日2.NnsOnlyChar = ""
        Me.txt誕生日2.NnsSelAll = True
        Me.txt誕生日2.Nnsﾏｲﾅｽ = False
        Me.txt誕生日2.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日2.TabIndex = 139
        Me.txt誕生日2.Tag = "27"
        Me.txt誕生日2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名3
        '
        Me.txt家族名3.AcceptsReturn = True
        Me.txt家族名3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名3.HideSelection = False
        Me.txt家族名3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名3.Location = New System.Drawing.Point(257, 128)
        Me.txt家族名3.MaxLength = 20
        Me.txt家族名3.Name = "txt家族名3"
        Me.txt家族名3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名3.NnsDecimal = 0
        Me.txt家族名3.NnsDefault = ""
        Me.txt家族名3.NnsErrValue = False
        Me.txt家族名3.NnsExitCheck = True
        Me.txt家族名3.NnsFormat = ""
        Me.txt家族名3.NnsMaxByte = 20
        Me.txt家族名3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名3.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名3.NnsNextFocus = False
        Me.txt家族名3.NnsOnlyChar = ""
        Me.txt家族名3.NnsSelAll = True
        Me.txt家族名3.Nnsﾏｲﾅｽ = False
        Me.txt家族名3.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名3.TabIndex = 115
        Me.txt家族名3.Tag = "7"
        '
        'txt備考3
        '
        Me.txt備考3.AcceptsReturn = True
        Me.txt備考3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考3.HideSelection = False
        Me.txt備考3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考3.Location = New System.Drawing.Point(567, 128)
        Me.txt備考3.MaxLength = 80
        Me.txt備考3.Name = "txt備考3"
        Me.txt備考3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考3.NnsDecimal = 0
        Me.txt備考3.NnsDefault = ""
        Me.txt備考3.NnsErrValue = False
        Me.txt備考3.NnsExitCheck = True
        Me.txt備考3.NnsFormat = ""
        Me.txt備考3.NnsMaxByte = 80
        Me.txt備考3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考3.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考3.NnsNextFocus = False
        Me.txt備考3.NnsOnlyChar = ""
        Me.txt備考3.NnsSelAll = True
        Me.txt備考3.Nnsﾏｲﾅｽ = False
        Me.txt備考3.Size = New System.Drawing.Size(166, 22)
        Me.txt備考3.TabIndex = 115
        Me.txt備考3.Tag = "7"
        '
        'txt続柄3
        '
        Me.txt続柄3.AcceptsReturn = True
        Me.txt続柄3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄3.HideSelection = False
        Me.txt続柄3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄3.Location = New System.Drawing.Point(175, 128)
        Me.txt続柄3.MaxLength = 20
        Me.txt続柄3.Name = "txt続柄3"
        Me.txt続柄3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄3.NnsDecimal = 0
        Me.txt続柄3.NnsDefault = ""
        Me.txt続柄3.NnsErrValue = False
        Me.txt続柄3.NnsExitCheck = True
        Me.txt続柄3.NnsFormat = ""
        Me.txt続柄3.NnsMaxByte = 20
        Me.txt続柄3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄3.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄3.NnsNextFocus = False
        Me.txt続柄3.NnsOnlyChar = ""
        Me.txt続柄3.NnsSelAll = True
        Me.txt続柄3.Nnsﾏｲﾅｽ = False
        Me.txt続柄3.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄3.TabIndex = 115
        Me.txt続柄3.Tag = "7"
        '
        'txt誕生日3
        '
        Me.txt誕生日3.AcceptsReturn = True
        Me.txt誕生日3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日3.HideSelection = False
        Me.txt誕生日3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日3.Location = New System.Drawing.Point(429, 128)
        Me.txt誕生日3.MaxLength = 10
        Me.txt誕生日3.Name = "txt誕生日3"
        Me.txt誕生日3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日3.NnsDecimal = 0
        Me.txt誕生日3.NnsDefault = ""
        Me.txt誕生日3.NnsErrValue = False
        Me.txt誕生日3.NnsExitCheck = True
        Me.txt誕生日3.NnsFormat = "0000/00/00"
        Me.txt誕生日3.NnsMaxByte = 10
        Me.txt誕生日3.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日3.NnsMsg = "入力は日付です。"
        Me.txt誕生日3.NnsNextFocus = False
        Me.txt誕生日3.NnsOnlyChar = ""
        Me.txt誕生日3.NnsSelAll = True
        Me.txt誕生日3.Nnsﾏｲﾅｽ = False
        Me.txt誕生日3.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日3.TabIndex = 139
        Me.txt誕生日3.Tag = "27"
        Me.txt誕生日3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名4
        '
        Me.txt家族名4.AcceptsReturn = True
        Me.txt家族名4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名4.HideSelection = False
        Me.txt家族名4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名4.Location = New System.Drawing.Point(257, 156)
        Me.txt家族名4.MaxLength = 20
        Me.txt家族名4.Name = "txt家族名4"
        Me.txt家族名4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名4.NnsDecimal = 0
        Me.txt家族名4.NnsDefault = ""
        Me.txt家族名4.NnsErrValue = False
        Me.txt家族名4.NnsExitCheck = True
        Me.txt家族名4.NnsFormat = ""
        Me.txt家族名4.NnsMaxByte = 20
        Me.txt家族名4.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名4.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名4.NnsNextFocus = False
        Me.txt家族名4.NnsOnlyChar = ""
        Me.txt家族名4.NnsSelAll = True
        Me.txt家族名4.Nnsﾏｲﾅｽ = False
        Me.txt家族名4.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名4.TabIndex = 115
        Me.txt家族名4.Tag = "7"
        '
        'txt備考4
        '
        Me.txt備考4.AcceptsReturn = True
        Me.txt備考4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考4.HideSelection = False
        Me.txt備考4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考4.Location = New System.Drawing.Point(567, 156)
        Me.txt備考4.MaxLength = 80
        Me.txt備考4.Name = "txt備考4"
        Me.txt備考4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考4.NnsDecimal = 0
        Me.txt備考4.NnsDefault = ""
        Me.txt備考4.NnsErrValue = False
        Me.txt備考4.NnsExitCheck = True
        Me.txt備考4.NnsFormat = ""
        Me.txt備考4.NnsMaxByte = 80
        Me.txt備考4.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考4.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考4.NnsNextFocus = False
        Me.txt備考4.NnsOnlyChar = ""
        Me.txt備考4.NnsSelAll = True
        Me.txt備考4.Nnsﾏｲﾅｽ = False
        Me.txt備考4.Size = New System.Drawing.Size(166, 22)
        Me.txt備考4.TabIndex = 115
        Me.txt備考4.Tag = "7"
        '
        'txt続柄4
        '
        Me.txt続柄4.AcceptsReturn = True
        Me.txt続柄4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄4.HideSelection = False
        Me.txt続柄4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄4.Location = New System.Drawing.Point(175, 156)
        Me.txt続柄4.MaxLength = 20
        Me.txt続柄4.Name = "txt続柄4"
        Me.txt続柄4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄4.NnsDecimal = 0
        Me.txt続柄4.NnsDefault = ""
        Me.txt続柄4.NnsErrValue = False
        Me.txt続柄4.NnsExitCheck = True
        Me.txt続柄4.NnsFormat = ""
        Me.txt続柄4.NnsMaxByte = 20
        Me.txt続柄4.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄4.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄4.NnsNextFocus = False
        Me.txt続柄4.NnsOnlyChar = ""
        Me.txt続柄4.NnsSelAll = True
        Me.txt続柄4.Nnsﾏｲﾅｽ = False
        Me.txt続柄4.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄4.TabIndex = 115
        Me.txt続柄4.Tag = "7"
        '
        'txt誕生日4
        '
        Me.txt誕生日4.AcceptsReturn = True
        Me.txt誕生日4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日4.HideSelection = False
        Me.txt誕生日4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日4.Location = New System.Drawing.Point(429, 156)
        Me.txt誕生日4.MaxLength = 10
        Me.txt誕生日4.Name = "txt誕生日4"
        Me.txt誕生日4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日4.NnsDecimal = 0
        Me.txt誕生日4.NnsDefault = ""
        Me.txt誕生日4.NnsErrValue = False
        Me.txt誕生日4.NnsExitCheck = True
        Me.txt誕生日4.NnsFormat = "0000/00/00"
        Me.txt誕生日4.NnsMaxByte = 10
        Me.txt誕生日4.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日4.NnsMsg = "入力は日付です。"
        Me.txt誕生日4.NnsNextFocus = False
        Me.txt誕生日4.NnsOnlyChar = ""
        Me.txt誕生日4.NnsSelAll = True
        Me.txt誕生日4.Nnsﾏｲﾅｽ = False
        Me.txt誕生日4.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日4.TabIndex = 139
        Me.txt誕生日4.Tag = "27"
        Me.txt誕生日4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名5
        '
        Me.txt家族名5.AcceptsReturn = True
        Me.txt家族名5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名5.HideSelection = False
        Me.txt家族名5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名5.Location = New System.Drawing.Point(257, 184)
        Me.txt家族名5.MaxLength = 20
        Me.txt家族名5.Name = "txt家族名5"
        Me.txt家族名5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名5.NnsDecimal = 0
        Me.txt家族名5.NnsDefault = ""
        Me.txt家族名5.NnsErrValue = False
        Me.txt家族名5.NnsExitCheck = True
        Me.txt家族名5.NnsFormat = ""
        Me.txt家族名5.NnsMaxByte = 20
        Me.txt家族名5.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名5.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名5.NnsNextFocus = False
        Me.txt家族名5.NnsOnlyChar = ""
        Me.txt家族名5.NnsSelAll = True
        Me.txt家族名5.Nnsﾏｲﾅｽ = False
        Me.txt家族名5.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名5.TabIndex = 115
        Me.txt家族名5.Tag = "7"
        '
        'txt備考5
        '
        Me.txt備考5.AcceptsReturn = True
        Me.txt備考5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考5.HideSelection = False
        Me.txt備考5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考5.Location = New System.Drawing.Point(567, 184)
        Me.txt備考5.MaxLength = 80
        Me.txt備考5.Name = "txt備考5"
        Me.txt備考5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考5.NnsDecimal = 0
        Me.txt備考5.NnsDefault = ""
        Me.txt備考5.NnsErrValue = False
        Me.txt備考5.NnsExitCheck = True
        Me.txt備考5.NnsFormat = ""
        Me.txt備考5.NnsMaxByte = 80
        Me.txt備考5.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考5.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考5.NnsNextFocus = False
        Me.txt備考5.NnsOnlyChar = ""
        Me.txt備考5.NnsSelAll = True
        Me.txt備考5.Nnsﾏｲﾅｽ = False
        Me.txt備考5.Size = New System.Drawing.Size(166, 22)
        Me.txt備考5.TabIndex = 115
        Me.txt備考5.Tag = "7"
        '
        'txt続柄5
        '
        Me.txt続柄5.AcceptsReturn = True
        Me.txt続柄5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄5.HideSelection = False
        Me.txt続柄5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄5.Location = New System.Drawing.Point(175, 184)
        Me.txt続柄5.MaxLength = 20
        Me.txt続柄5.Name = "txt続柄5"
        Me.txt続柄5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄5.NnsDecimal = 0
        Me.txt続柄5.NnsDefault = ""
        Me.txt続柄5.NnsErrValue = False
        Me.txt続柄5.NnsExitCheck = True
        Me.txt続柄5.NnsFormat = ""
        Me.txt続柄5.NnsMaxByte = 20
        Me.txt続柄5.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄5.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄5.NnsNextFocus = False
        Me.txt続柄5.NnsOnlyChar = ""
        Me.txt続柄5.NnsSelAll = True
        Me.txt続柄5.Nnsﾏｲﾅｽ = False
        Me.txt続柄5.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄5.TabIndex = 115
        Me.txt続柄5.Tag = "7"
        '
        'txt誕生日5
        '
        Me.txt誕生日5.AcceptsReturn = True
        Me.txt誕生日5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日5.HideSelection = False
        Me.txt誕生日5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日5.Location = New System.Drawing.Point(429, 184)
        Me.txt誕生日5.MaxLength = 10
        Me.txt誕生日5.Name = "txt誕生日5"
        Me.txt誕生日5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日5.NnsDecimal = 0
        Me.txt誕生日5.NnsDefault = ""
        Me.txt誕生日5.NnsErrValue = False
        Me.txt誕生日5.NnsExitCheck = True
        Me.txt誕生日5.NnsFormat = "0000/00/00"
        Me.txt誕生日5.NnsMaxByte = 10
        Me.txt誕生日5.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日5.NnsMsg = "入力は日付です。"
        Me.txt誕生日5.NnsNextFocus = False
        Me.txt誕生日5.NnsOnlyChar = ""
        Me.txt誕生日5.NnsSelAll = True
        Me.txt誕生日5.Nnsﾏｲﾅｽ = False
        Me.txt誕生日5.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日5.TabIndex = 139
        Me.txt誕生日5.Tag = "27"
        Me.txt誕生日5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名6
        '
        Me.txt家族名6.AcceptsReturn = True
        Me.txt家族名6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名6.HideSelection = False
        Me.txt家族名6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名6.Location = New System.Drawing.Point(257, 212)
        Me.txt家族名6.MaxLength = 20
        Me.txt家族名6.Name = "txt家族名6"
        Me.txt家族名6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名6.NnsDecimal = 0
        Me.txt家族名6.NnsDefault = ""
        Me.txt家族名6.NnsErrValue = False
        Me.txt家族名6.NnsExitCheck = True
        Me.txt家族名6.NnsFormat = ""
        Me.txt家族名6.NnsMaxByte = 20
        Me.txt家族名6.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名6.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名6.NnsNextFocus = False
        Me.txt家族名6.NnsOnlyChar = ""
        Me.txt家族名6.NnsSelAll = True
        Me.txt家族名6.Nnsﾏｲﾅｽ = False
        Me.txt家族名6.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名6.TabIndex = 115
        Me.txt家族名6.Tag = "7"
        '
        'txt備考6
        '
        Me.txt備考6.AcceptsReturn = True
        Me.txt備考6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考6.HideSelection = False
        Me.txt備考6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考6.Location = New System.Drawing.Point(567, 212)
        Me.txt備考6.MaxLength = 80
        Me.txt備考6.Name = "txt備考6"
        Me.txt備考6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考6.NnsDecimal = 0
        Me.txt備考6.NnsDefault = ""
        Me.txt備考6.NnsErrValue = False
        Me.txt備考6.NnsExitCheck = True
        Me.txt備考6.NnsFormat = ""
        Me.txt備考6.NnsMaxByte = 80
        Me.txt備考6.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考6.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考6.NnsNextFocus = False
        Me.txt備考6.NnsOnlyChar = ""
        Me.txt備考6.NnsSelAll = True
        Me.txt備考6.Nnsﾏｲﾅｽ = False
        Me.txt備考6.Size = New System.Drawing.Size(166, 22)
        Me.txt備考6.TabIndex = 115
        Me.txt備考6.Tag = "7"
        '
        'txt続柄6
        '
        Me.txt続柄6.AcceptsReturn = True
        Me.txt続柄6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄6.HideSelection = False
        Me.txt続柄6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄6.Location = New System.Drawing.Point(175, 212)
        Me.txt続柄6.MaxLength = 20
        Me.txt続柄6.Name = "txt続柄6"
        Me.txt続柄6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄6.NnsDecimal = 0
        Me.txt続柄6.NnsDefault = ""
        Me.txt続柄6.NnsErrValue = False
        Me.txt続柄6.NnsExitCheck = True
        Me.txt続柄6.NnsFormat = ""
        Me.txt続柄6.NnsMaxByte = 20
        Me.txt続柄6.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄6.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄6.NnsNextFocus = False
        Me.txt続柄6.NnsOnlyChar = ""
        Me.txt続柄6.NnsSelAll = True
        Me.txt続柄6.Nnsﾏｲﾅｽ = False
        Me.txt続柄6.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄6.TabIndex = 115
        Me.txt続柄6.Tag = "7"
        '
        'txt誕生日6
        '
        Me.txt誕生日6.AcceptsReturn = True
        Me.txt誕生日6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日6.HideSelection = False
        Me.txt誕生日6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日6.Location = New System.Drawing.Point(429, 212)
        Me.txt誕生日6.MaxLength = 10
        Me.txt誕生日6.Name = "txt誕生日6"
        Me.txt誕生日6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日6.NnsDecimal = 0
        Me.txt誕生日6.NnsDefault = ""
        Me.txt誕生日6.NnsErrValue = False
        Me.txt誕生日6.NnsExitCheck = True
        Me.txt誕生日6.NnsFormat = "0000/00/00"
        Me.txt誕生日6.NnsMaxByte = 10
        Me.txt誕生日6.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日6.NnsMsg = "入力は日付です。"
        Me.txt誕生日6.NnsNextFocus = False
        Me.txt誕生日6.NnsOnlyChar = ""
        Me.txt誕生日6.NnsSelAll = True
        Me.txt誕生日6.Nnsﾏｲﾅｽ = False
        Me.txt誕生日6.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日6.TabIndex = 139
        Me.txt誕生日6.Tag = "27"
        Me.txt誕生日6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名7
        '
        Me.txt家族名7.AcceptsReturn = True
        Me.txt家族名7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名7.HideSelection = False
        Me.txt家族名7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名7.Location = New System.Drawing.Point(257, 240)
        Me.txt家族名7.MaxLength = 20
        Me.txt家族名7.Name = "txt家族名7"
        Me.txt家族名7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名7.NnsDecimal = 0
        Me.txt家族名7.NnsDefault = ""
        Me.txt家族名7.NnsErrValue = False
        Me.txt家族名7.NnsExitCheck = True
        Me.txt家族名7.NnsFormat = ""
        Me.txt家族名7.NnsMaxByte = 20
        Me.txt家族名7.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名7.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名7.NnsNextFocus = False
        Me.txt家族名7.NnsOnlyChar = ""
        Me.txt家族名7.NnsSelAll = True
        Me.txt家族名7.Nnsﾏｲﾅｽ = False
        Me.txt家族名7.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名7.TabIndex = 115
        Me.txt家族名7.Tag = "7"
        '
        'txt備考7
        '
        Me.txt備考7.AcceptsReturn = True
        Me.txt備考7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考7.HideSelection = False
        Me.txt備考7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考7.Location = New System.Drawing.Point(567, 240)
        Me.txt備考7.MaxLength = 80
        Me.txt備考7.Name = "txt備考7"
        Me.txt備考7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考7.NnsDecimal = 0
        Me.txt備考7.NnsDefault = ""
        Me.txt備考7.NnsErrValue = False
        Me.txt備考7.NnsExitCheck = True
        Me.txt備考7.NnsFormat = ""
        Me.txt備考7.NnsMaxByte = 80
        Me.txt備考7.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考7.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考7.NnsNextFocus = False
        Me.txt備考7.NnsOnlyChar = ""
        Me.txt備考7.NnsSelAll = True
        Me.txt備考7.Nnsﾏｲﾅｽ = False
        Me.txt備考7.Size = New System.Drawing.Size(166, 22)
        Me.txt備考7.TabIndex = 115
        Me.txt備考7.Tag = "7"
        '
        'txt続柄7
        '
        Me.txt続柄7.AcceptsReturn = True
        Me.txt続柄7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄7.HideSelection = False
        Me.txt続柄7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄7.Location = New System.Drawing.Point(175, 240)
        Me.txt続柄7.MaxLength = 20
        Me.txt続柄7.Name = "txt続柄7"
        Me.txt続柄7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄7.NnsDecimal = 0
        Me.txt続柄7.NnsDefault = ""
        Me.txt続柄7.NnsErrValue = False
        Me.txt続柄7.NnsExitCheck = True
        Me.txt続柄7.NnsFormat = ""
        Me.txt続柄7.NnsMaxByte = 20
        Me.txt続柄7.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄7.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄7.NnsNextFocus = False
        Me.txt続柄7.NnsOnlyChar = ""
        Me.txt続柄7.NnsSelAll = True
        Me.txt続柄7.Nnsﾏｲﾅｽ = False
        Me.txt続柄7.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄7.TabIndex = 115
        Me.txt続柄7.Tag = "7"
        '
        'txt誕生日7
        '
        Me.txt誕生日7.AcceptsReturn = True
        Me.txt誕生日7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日7.HideSelection = False
        Me.txt誕生日7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日7.Location = New System.Drawing.Point(429, 240)
        Me.txt誕生日7.MaxLength = 10
        Me.txt誕生日7.Name = "txt誕生日7"
        Me.txt誕生日7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日7.NnsDecimal = 0
        Me.txt誕生日7.NnsDefault = ""
        Me.txt誕生日7.NnsErrValue = False
        Me.txt誕生日7.NnsExitCheck = True
        Me.txt誕生日7.NnsFormat = "0000/00/00"
        Me.txt誕生日7.NnsMaxByte = 10
        Me.txt誕生日7.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日7.NnsMsg = "入力は日付です。"
        Me.txt誕生日7.NnsNextFocus = False
        Me.txt誕生日7.NnsOnlyChar = ""
        Me.txt誕生日7.NnsSelAll = True
        Me.txt誕生日7.Nnsﾏｲﾅｽ = False
        Me.txt誕生日7.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日7.TabIndex = 139
        Me.txt誕生日7.Tag = "27"
        Me.txt誕生日7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt家族名8
        '
        Me.txt家族名8.AcceptsReturn = True
        Me.txt家族名8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt家族名8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt家族名8.HideSelection = False
        Me.txt家族名8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt家族名8.Location = New System.Drawing.Point(257, 268)
        Me.txt家族名8.MaxLength = 20
        Me.txt家族名8.Name = "txt家族名8"
        Me.txt家族名8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt家族名8.NnsDecimal = 0
        Me.txt家族名8.NnsDefault = ""
        Me.txt家族名8.NnsErrValue = False
        Me.txt家族名8.NnsExitCheck = True
        Me.txt家族名8.NnsFormat = ""
        Me.txt家族名8.NnsMaxByte = 20
        Me.txt家族名8.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt家族名8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt家族名8.NnsMsg = "入力は全角10文字以内です。"
        Me.txt家族名8.NnsNextFocus = False
        Me.txt家族名8.NnsOnlyChar = ""
        Me.txt家族名8.NnsSelAll = True
        Me.txt家族名8.Nnsﾏｲﾅｽ = False
        Me.txt家族名8.Size = New System.Drawing.Size(166, 22)
        Me.txt家族名8.TabIndex = 115
        Me.txt家族名8.Tag = "7"
        '
        'txt備考8
        '
        Me.txt備考8.AcceptsReturn = True
        Me.txt備考8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt備考8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt備考8.HideSelection = False
        Me.txt備考8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt備考8.Location = New System.Drawing.Point(567, 268)
        Me.txt備考8.MaxLength = 80
        Me.txt備考8.Name = "txt備考8"
        Me.txt備考8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt備考8.NnsDecimal = 0
        Me.txt備考8.NnsDefault = ""
        Me.txt備考8.NnsErrValue = False
        Me.txt備考8.NnsExitCheck = True
        Me.txt備考8.NnsFormat = ""
        Me.txt備考8.NnsMaxByte = 80
        Me.txt備考8.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt備考8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt備考8.NnsMsg = "入力は全角40文字以内です。"
        Me.txt備考8.NnsNextFocus = False
        Me.txt備考8.NnsOnlyChar = ""
        Me.txt備考8.NnsSelAll = True
        Me.txt備考8.Nnsﾏｲﾅｽ = False
        Me.txt備考8.Size = New System.Drawing.Size(166, 22)
        Me.txt備考8.TabIndex = 115
        Me.txt備考8.Tag = "7"
        '
        'txt続柄8
        '
        Me.txt続柄8.AcceptsReturn = True
        Me.txt続柄8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt続柄8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt続柄8.HideSelection = False
        Me.txt続柄8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt続柄8.Location = New System.Drawing.Point(175, 268)
        Me.txt続柄8.MaxLength = 20
        Me.txt続柄8.Name = "txt続柄8"
        Me.txt続柄8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt続柄8.NnsDecimal = 0
        Me.txt続柄8.NnsDefault = ""
        Me.txt続柄8.NnsErrValue = False
        Me.txt続柄8.NnsExitCheck = True
        Me.txt続柄8.NnsFormat = ""
        Me.txt続柄8.NnsMaxByte = 20
        Me.txt続柄8.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt続柄8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.TEXT_MODE
        Me.txt続柄8.NnsMsg = "入力は全角10文字以内です。"
        Me.txt続柄8.NnsNextFocus = False
        Me.txt続柄8.NnsOnlyChar = ""
        Me.txt続柄8.NnsSelAll = True
        Me.txt続柄8.Nnsﾏｲﾅｽ = False
        Me.txt続柄8.Size = New System.Drawing.Size(76, 22)
        Me.txt続柄8.TabIndex = 115
        Me.txt続柄8.Tag = "7"
        '
        'txt誕生日8
        '
        Me.txt誕生日8.AcceptsReturn = True
        Me.txt誕生日8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生日8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生日8.HideSelection = False
        Me.txt誕生日8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生日8.Location = New System.Drawing.Point(429, 268)
        Me.txt誕生日8.MaxLength = 10
        Me.txt誕生日8.Name = "txt誕生日8"
        Me.txt誕生日8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角
        Me.txt誕生日8.NnsDecimal = 0
        Me.txt誕生日8.NnsDefault = ""
        Me.txt誕生日8.NnsErrValue = False
        Me.txt誕生日8.NnsExitCheck = True
        Me.txt誕生日8.NnsFormat = "0000/00/00"
        Me.txt誕生日8.NnsMaxByte = 10
        Me.txt誕生日8.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt誕生日8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt誕生日8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_MODE
        Me.txt誕生日8.NnsMsg = "入力は日付です。"
        Me.txt誕生日8.NnsNextFocus = False
        Me.txt誕生日8.NnsOnlyChar = ""
        Me.txt誕生日8.NnsSelAll = True
        Me.txt誕生日8.Nnsﾏｲﾅｽ = False
        Me.txt誕生日8.Size = New System.Drawing.Size(132, 22)
        Me.txt誕生日8.TabIndex = 139
        Me.txt誕生日8.Tag = "27"
        Me.txt誕生日8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPageFamily
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txt誕生日8)
        Me.Controls.Add(Me.txt誕生日7)
        Me.Controls.Add(Me.txt誕生日6)
        Me.Controls.Add(Me.txt誕生日5)
        Me.Controls.Add(Me.txt誕生日4)
        Me.Controls.Add(Me.txt誕生日3)
        Me.Controls.Add(Me.txt誕生日2)
        Me.Controls.Add(Me.txt誕生日1)
        Me.Controls.Add(Me.txt続柄8)
        Me.Controls.Add(Me.txt備考8)
        Me.Controls.Add(Me.txt続柄7)
        Me.Controls.Add(Me.txt備考7)
        Me.Controls.Add(Me.txt続柄6)
        Me.Controls.Add(Me.txt備考6)
        Me.Controls.Add(Me.txt続柄5)
        Me.Controls.Add(Me.txt備考5)
        Me.Controls.Add(Me.txt続柄4)
        Me.Controls.Add(Me.txt家族名8)
        Me.Controls.Add(Me.txt備考4)
        Me.Controls.Add(Me.txt家族名7)
        Me.Controls.Add(Me.txt続柄3)
        Me.Controls.Add(Me.txt家族名6)
        Me.Controls.Add(Me.txt備考3)
        Me.Controls.Add(Me.txt家族名5)
        Me.Controls.Add(Me.txt続柄2)
        Me.Controls.Add(Me.txt家族名4)
        Me.Controls.Add(Me.txt備考2)
        Me.Controls.Add(Me.txt家族名3)
        Me.Controls.Add(Me.txt続柄1)
        Me.Controls.Add(Me.txt家族名2)
        Me.Controls.Add(Me.txt備考1)
        Me.Controls.Add(Me.txt家族名1)
        Me.Controls.Add(Me.lbl備考)
        Me.Controls.Add(Me.lbl誕生日)
        Me.Controls.Add(Me.lbl家族名)
        Me.Controls.Add(Me.lbl続柄)
        Me.Controls.Add(Me.lbl家族構成)
        Me.Controls.Add(Me.txt顧客名)
        Me.Controls.Add(Me.lbl顧客名)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "TabPageFamily"
        Me.Size = New System.Drawing.Size(1004, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txt顧客名 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl顧客名 As System.Windows.Forms.Label
    Friend WithEvents lbl家族構成 As System.Windows.Forms.Label
    Friend WithEvents lbl続柄 As System.Windows.Forms.Label
    Friend WithEvents lbl家族名 As System.Windows.Forms.Label
    Friend WithEvents lbl誕生日 As System.Windows.Forms.Label
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Private WithEvents txt家族名1 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄1 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日1 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考1 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名2 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考2 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄2 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日2 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名3 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考3 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄3 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日3 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名4 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考4 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄4 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日4 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名5 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考5 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄5 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日5 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名6 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考6 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄6 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日6 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名7 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考7 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄7 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日7 As NnsTextBox.NnsTextBox
    Private WithEvents txt家族名8 As NnsTextBox.NnsTextBox
    Private WithEvents txt備考8 As NnsTextBox.NnsTextBox
    Private WithEvents txt続柄8 As NnsTextBox.NnsTextBox
    Private WithEvents txt誕生日8 As NnsTextBox.NnsTextBox

End Class
