<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabPageInfo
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
        Me.lbl自由名6 = New System.Windows.Forms.Label()
        Me.lbl自由名5 = New System.Windows.Forms.Label()
        Me.lbl自由名4 = New System.Windows.Forms.Label()
        Me.lbl自由名3 = New System.Windows.Forms.Label()
        Me.lbl自由名2 = New System.Windows.Forms.Label()
        Me.lbl自由名1 = New System.Windows.Forms.Label()
        Me.lbl自由6 = New System.Windows.Forms.Label()
        Me.lbl自由5 = New System.Windows.Forms.Label()
        Me.lbl自由4 = New System.Windows.Forms.Label()
        Me.lbl自由3 = New System.Windows.Forms.Label()
        Me.lbl自由2 = New System.Windows.Forms.Label()
        Me.lbl自由1 = New System.Windows.Forms.Label()
        Me.lbl自由7 = New System.Windows.Forms.Label()
        Me.lbl自由名7 = New System.Windows.Forms.Label()
        Me.btnFree1 = New System.Windows.Forms.Button()
        Me.btnFree2 = New System.Windows.Forms.Button()
        Me.btnFree3 = New System.Windows.Forms.Button()
        Me.btnFree4 = New System.Windows.Forms.Button()
        Me.btnFree5 = New System.Windows.Forms.Button()
        Me.btnFree6 = New System.Windows.Forms.Button()
        Me.btnFree7 = New System.Windows.Forms.Button()
        Me.lbl保有1 = New System.Windows.Forms.Label()
        Me.lbl保有数1 = New System.Windows.Forms.Label()
        Me.lbl保有情報 = New System.Windows.Forms.Label()
        Me.lbl保有2 = New System.Windows.Forms.Label()
        Me.lbl保有数2 = New System.Windows.Forms.Label()
        Me.lbl保有3 = New System.Windows.Forms.Label()
        Me.lbl保有数3 = New System.Windows.Forms.Label()
        Me.lbl保有4 = New System.Windows.Forms.Label()
        Me.lbl保有数4 = New System.Windows.Forms.Label()
        Me.lbl保有5 = New System.Windows.Forms.Label()
        Me.lbl保有9 = New System.Windows.Forms.Label()
        Me.lbl保有13 = New System.Windows.Forms.Label()
        Me.lbl保有6 = New System.Windows.Forms.Label()
        Me.lbl保有7 = New System.Windows.Forms.Label()
        Me.lbl保有8 = New System.Windows.Forms.Label()
        Me.lbl保有数5 = New System.Windows.Forms.Label()
        Me.lbl保有数6 = New System.Windows.Forms.Label()
        Me.lbl保有数7 = New System.Windows.Forms.Label()
        Me.lbl保有数8 = New System.Windows.Forms.Label()
        Me.lbl保有10 = New System.Windows.Forms.Label()
        Me.lbl保有11 = New System.Windows.Forms.Label()
        Me.lbl保有12 = New System.Windows.Forms.Label()
        Me.lbl保有数9 = New System.Windows.Forms.Label()
        Me.lbl保有数10 = New System.Windows.Forms.Label()
        Me.lbl保有数11 = New System.Windows.Forms.Label()
        Me.lbl保有数12 = New System.Windows.Forms.Label()
        Me.lbl保有14 = New System.Windows.Forms.Label()
        Me.lbl保有15 = New System.Windows.Forms.Label()
        Me.lbl保有16 = New System.Windows.Forms.Label()
        Me.lbl保有数13 = New System.Windows.Forms.Label()
        Me.lbl保有数14 = New System.Windows.Forms.Label()
        Me.lbl保有数15 = New System.Windows.Forms.Label()
        Me.lbl保有数16 = New System.Windows.Forms.Label()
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
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 40
        Me.txt顧客名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.BOTH
        Me.txt顧客名.NnsMsg = "入力は全角20文字以内です。"
        Me.txt顧客名.NnsNextFocus = True
        Me.txt顧客名.NnsOnlyChar = ""
        Me.txt顧客名.NnsSelAll = True
        Me.txt顧客名.Nnsﾏｲﾅｽ = False
        Me.txt顧客名.Size = New System.Drawing.Size(305, 22)
        Me.txt顧客名.TabIndex = 2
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
        Me.lbl顧客名.TabIndex = 1
        Me.lbl顧客名.Text = "顧客名 :"
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由名6
        '
        Me.lbl自由名6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名6.Location = New System.Drawing.Point(727, 108)
        Me.lbl自由名6.Name = "lbl自由名6"
        Me.lbl自由名6.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名6.TabIndex = 116
        Me.lbl自由名6.Text = "自由名６"
        Me.lbl自由名6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名5
        '
        Me.lbl自由名5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名5.Location = New System.Drawing.Point(230, 107)
        Me.lbl自由名5.Name = "lbl自由名5"
        Me.lbl自由名5.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名5.TabIndex = 115
        Me.lbl自由名5.Text = "自由名５"
        Me.lbl自由名5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名4
        '
        Me.lbl自由名4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名4.Location = New System.Drawing.Point(727, 78)
        Me.lbl自由名4.Name = "lbl自由名4"
        Me.lbl自由名4.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名4.TabIndex = 114
        Me.lbl自由名4.Text = "自由名４"
        Me.lbl自由名4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名3
        '
        Me.lbl自由名3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名3.Location = New System.Drawing.Point(230, 77)
        Me.lbl自由名3.Name = "lbl自由名3"
        Me.lbl自由名3.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名3.TabIndex = 113
        Me.lbl自由名3.Text = "自由名３"
        Me.lbl自由名3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名2
        '
        Me.lbl自由名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名2.Location = New System.Drawing.Point(727, 47)
        Me.lbl自由名2.Name = "lbl自由名2"
        Me.lbl自由名2.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名2.TabIndex = 112
        Me.lbl自由名2.Text = "自由名２"
        Me.lbl自由名2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由名1
        '
        Me.lbl自由名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名1.Location = New System.Drawing.Point(230, 47)
        Me.lbl自由名1.Name = "lbl自由名1"
        Me.lbl自由名1.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名1.TabIndex = 111
        Me.lbl自由名1.Text = "自由名１"
        Me.lbl自由名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl自由6
        '
        Me.lbl自由6.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由6.Location = New System.Drawing.Point(500, 107)
        Me.lbl自由6.Name = "lbl自由6"
        Me.lbl自由6.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由6.TabIndex = 110
        Me.lbl自由6.Text = "自由区分－６ :"
        Me.lbl自由6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由5
        '
        Me.lbl自由5.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由5.Location = New System.Drawing.Point(3, 106)
        Me.lbl自由5.Name = "lbl自由5"
        Me.lbl自由5.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由5.TabIndex = 108
        Me.lbl自由5.Text = "自由区分－５ :"
        Me.lbl自由5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由4
        '
        Me.lbl自由4.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由4.Location = New System.Drawing.Point(500, 77)
        Me.lbl自由4.Name = "lbl自由4"
        Me.lbl自由4.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由4.TabIndex = 106
        Me.lbl自由4.Text = "自由区分－４ :"
        Me.lbl自由4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由3
        '
        Me.lbl自由3.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由3.Location = New System.Drawing.Point(3, 76)
        Me.lbl自由3.Name = "lbl自由3"
        Me.lbl自由3.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由3.TabIndex = 104
        Me.lbl自由3.Text = "自由区分－３ :"
        Me.lbl自由3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由2
        '
        Me.lbl自由2.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由2.Location = New System.Drawing.Point(500, 46)
        Me.lbl自由2.Name = "lbl自由2"
        Me.lbl自由2.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由2.TabIndex = 102
        Me.lbl自由2.Text = "自由区分－２ :"
        Me.lbl自由2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由1
        '
        Me.lbl自由1.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由1.Location = New System.Drawing.Point(3, 46)
        Me.lbl自由1.Name = "lbl自由1"
        Me.lbl自由1.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由1.TabIndex = 100
        Me.lbl自由1.Text = "自由区分－１ :"
        Me.lbl自由1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由7
        '
        Me.lbl自由7.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由7.Location = New System.Drawing.Point(3, 136)
        Me.lbl自由7.Name = "lbl自由7"
        Me.lbl自由7.Size = New System.Drawing.Size(166, 22)
        Me.lbl自由7.TabIndex = 110
        Me.lbl自由7.Text = "自由区分－７ :"
        Me.lbl自由7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl自由名7
        '
        Me.lbl自由名7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl自由名7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由名7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由名7.Location = New System.Drawing.Point(230, 137)
        Me.lbl自由名7.Name = "lbl自由名7"
        Me.lbl自由名7.Size = New System.Drawing.Size(250, 20)
        Me.lbl自由名7.TabIndex = 116
        Me.lbl自由名7.Text = "自由名７"
        Me.lbl自由名7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFree1
        '
        Me.btnFree1.Location = New System.Drawing.Point(175, 46)
        Me.btnFree1.Name = "btnFree1"
        Me.btnFree1.Size = New System.Drawing.Size(49, 23)
        Me.btnFree1.TabIndex = 117
        Me.btnFree1.Text = "登録"
        Me.btnFree1.UseVisualStyleBackColor = True
        '
        'btnFree2
        '
        Me.btnFree2.Location = New System.Drawing.Point(672, 46)
        Me.btnFree2.Name = "btnFree2"
        Me.btnFree2.Size = New System.Drawing.Size(49, 23)
        Me.btnFree2.TabIndex = 117
        Me.btnFree2.Text = "登録"
        Me.btnFree2.UseVisualStyleBackColor = True
        '
        'btnFree3
        '
        Me.btnFree3.Location = New System.Drawing.Point(175, 76)
        Me.btnFree3.Name = "btnFree3"
        Me.btnFree3.Size = New System.Drawing.Size(49, 23)
        Me.btnFree3.TabIndex = 117
        Me.btnFree3.Text = "登録"
        Me.btnFree3.UseVisualStyleBackColor = True
        '
        'btnFree4
        '
        Me.btnFree4.Location = New System.Drawing.Point(672, 77)
        Me.btnFree4.Name = "btnFree4"
        Me.btnFree4.Size = New System.Drawing.Size(49, 23)
        Me.btnFree4.TabIndex = 117
        Me.btnFree4.Text = "登録"
        Me.btnFree4.UseVisualStyleBackColor = True
        '
        'btnFree5
        '
        Me.btnFree5.Location = New System.Drawing.Point(175, 106)
        Me.btnFree5.Name = "btnFree5"
        Me.btnFree5.Size = New System.Drawing.Size(49, 23)
        Me.btnFree5.TabIndex = 117
        Me.btnFree5.Text = "登録"
        Me.btnFree5.UseVisualStyleBackColor = True
        '
        'btnFree6
        '
        Me.btnFree6.Location = New System.Drawing.Point(672, 107)
        Me.btnFree6.Name = "btnFree6"
        Me.btnFree6.Size = New System.Drawing.Size(49, 23)
        Me.btnFree6.TabIndex = 117
        Me.btnFree6.Text = "登録"
        Me.btnFree6.UseVisualStyleBackColor = True
        '
        'btnFree7
        '
        Me.btnFree7.Location = New System.Drawing.Point(175, 136)
        Me.btnFree7.Name = "btnFree7"
        Me.btnFree7.Size = New System.Drawing.Size(49, 23)
        Me.btnFree7.TabIndex = 117
        Me.btnFree7.Text = "登録"
        Me.btnFree7.UseVisualStyleBackColor = True
        '
        'lbl保有1
        '
        Me.lbl保有1.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有1.Location = New System.Drawing.Point(8, 206)
        Me.lbl保有1.Name = "lbl保有1"
        Me.lbl保有1.Size = New System.Drawing.Size(131, 20)
        Me.lbl保有1.TabIndex = 100
        Me.lbl保有1.Text = "保有１"
        Me.lbl保有1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数1
        '
        Me.lbl保有数1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数1.Location = New System.Drawing.Point(145, 207)
        Me.lbl保有数1.Name = "lbl保有数1"
        Me.lbl保有数1.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数1.TabIndex = 111
        Me.lbl保有数1.Text = "123456789012"
        Me.lbl保有数1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有情報
        '
        Me.lbl保有情報.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有情報.Location = New System.Drawing.Point(3, 176)
        Me.lbl保有情報.Name = "lbl保有情報"
        Me.lbl保有情報.Size = New System.Drawing.Size(166, 22)
        Me.lbl保有情報.TabIndex = 100
        Me.lbl保有情報.Text = "保有情報 "
        Me.lbl保有情報.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl保有2
        '
        Me.lbl保有2.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有2.Location = New System.Drawing.Point(258, 207)
        Me.lbl保有2.Name = "lbl保有2"
        Me.lbl保有2.Size = New System.Drawing.Size(131, 20)
        Me.lbl保有2.TabIndex = 100
        Me.lbl保有2.Text = "保有１"
        Me.lbl保有2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数2
        '
        Me.lbl保有数2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数2.Location = New System.Drawing.Point(395, 207)
        Me.lbl保有数2.Name = "lbl保有数2"
        Me.lbl保有数2.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数2.TabIndex = 111
        Me.lbl保有数2.Text = "自由名１"
        Me.lbl保有数2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有3
        '
        Me.lbl保有3.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有3.Location = New System.Drawing.Point(508, 207)
        Me.lbl保有3.Name = "lbl保有3"
        Me.lbl保有3.Size = New System.Drawing.Size(131, 20)
        Me.lbl保有3.TabIndex = 100
        Me.lbl保有3.Text = "保有１"
        Me.lbl保有3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数3
        '
        Me.lbl保有数3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数3.Location = New System.Drawing.Point(645, 207)
        Me.lbl保有数3.Name = "lbl保有数3"
        Me.lbl保有数3.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数3.TabIndex = 111
        Me.lbl保有数3.Text = "自由名１"
        Me.lbl保有数3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有4
        '
        Me.lbl保有4.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有4.Location = New System.Drawing.Point(758, 207)
        Me.lbl保有4.Name = "lbl保有4"
        Me.lbl保有4.Size = New System.Drawing.Size(131, 20)
        Me.lbl保有4.TabIndex = 100
        Me.lbl保有4.Text = "保有１"
        Me.lbl保有4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数4
        '
        Me.lbl保有数4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数4.Location = New System.Drawing.Point(895, 206)
        Me.lbl保有数4.Name = "lbl保有数4"
        Me.lbl保有数4.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数4.TabIndex = 111
        Me.lbl保有数4.Text = "自由名１"
        Me.lbl保有数4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有5
        '
        Me.lbl保有5.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有5.Location = New System.Drawing.Point(8, 242)
        Me.lbl保有5.Name = "lbl保有5"
        Me.lbl保有5.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有5.TabIndex = 100
        Me.lbl保有5.Text = "保有１"
        Me.lbl保有5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有9
        '
        Me.lbl保有9.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有9.Location = New System.Drawing.Point(8, 277)
        Me.lbl保有9.Name = "lbl保有9"
        Me.lbl保有9.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有9.TabIndex = 100
        Me.lbl保有9.Text = "保有１"
        Me.lbl保有9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有13
        '
        Me.lbl保有13.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有13.Location = New System.Drawing.Point(8, 312)
        Me.lbl保有13.Name = "lbl保有13"
        Me.lbl保有13.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有13.TabIndex = 100
        Me.lbl保有13.Text = "保有１"
        Me.lbl保有13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有6
        '
        Me.lbl保有6.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有6.Location = New System.Drawing.Point(258, 241)
        Me.lbl保有6.Name = "lbl保有6"
        Me.lbl保有6.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有6.TabIndex = 100
        Me.lbl保有6.Text = "保有１"
        Me.lbl保有6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有7
        '
        Me.lbl保有7.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有7.Location = New System.Drawing.Point(508, 242)
        Me.lbl保有7.Name = "lbl保有7"
        Me.lbl保有7.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有7.TabIndex = 100
        Me.lbl保有7.Text = "保有１"
        Me.lbl保有7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有8
        '
        Me.lbl保有8.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有8.Location = New System.Drawing.Point(758, 241)
        Me.lbl保有8.Name = "lbl保有8"
        Me.lbl保有8.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有8.TabIndex = 100
        Me.lbl保有8.Text = "保有１"
        Me.lbl保有8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数5
        '
        Me.lbl保有数5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数5.Location = New System.Drawing.Point(145, 243)
        Me.lbl保有数5.Name = "lbl保有数5"
        Me.lbl保有数5.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数5.TabIndex = 111
        Me.lbl保有数5.Text = "自由名１"
        Me.lbl保有数5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数6
        '
        Me.lbl保有数6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数6.Location = New System.Drawing.Point(395, 241)
        Me.lbl保有数6.Name = "lbl保有数6"
        Me.lbl保有数6.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数6.TabIndex = 111
        Me.lbl保有数6.Text = "自由名１"
        Me.lbl保有数6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数7
        '
        Me.lbl保有数7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数7.Location = New System.Drawing.Point(645, 242)
        Me.lbl保有数7.Name = "lbl保有数7"
        Me.lbl保有数7.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数7.TabIndex = 111
        Me.lbl保有数7.Text = "自由名１"
        Me.lbl保有数7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数8
        '
        Me.lbl保有数8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数8.Location = New System.Drawing.Point(896, 243)
        Me.lbl保有数8.Name = "lbl保有数8"
        Me.lbl保有数8.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数8.TabIndex = 111
        Me.lbl保有数8.Text = "自由名１"
        Me.lbl保有数8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有10
        '
        Me.lbl保有10.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有10.Location = New System.Drawing.Point(258, 276)
        Me.lbl保有10.Name = "lbl保有10"
        Me.lbl保有10.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有10.TabIndex = 100
        Me.lbl保有10.Text = "保有１"
        Me.lbl保有10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有11
        '
        Me.lbl保有11.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有11.Location = New System.Drawing.Point(508, 277)
        Me.lbl保有11.Name = "lbl保有11"
        Me.lbl保有11.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有11.TabIndex = 100
        Me.lbl保有11.Text = "保有１"
        Me.lbl保有11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有12
        '
        Me.lbl保有12.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有12.Location = New System.Drawing.Point(758, 276)
        Me.lbl保有12.Name = "lbl保有12"
        Me.lbl保有12.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有12.TabIndex = 100
        Me.lbl保有12.Text = "保有１"
        Me.lbl保有12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数9
        '
        Me.lbl保有数9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数9.Location = New System.Drawing.Point(145, 278)
        Me.lbl保有数9.Name = "lbl保有数9"
        Me.lbl保有数9.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数9.TabIndex = 111
        Me.lbl保有数9.Text = "自由名１"
        Me.lbl保有数9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数10
        '
        Me.lbl保有数10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数10.Location = New System.Drawing.Point(395, 276)
        Me.lbl保有数10.Name = "lbl保有数10"
        Me.lbl保有数10.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数10.TabIndex = 111
        Me.lbl保有数10.Text = "自由名１"
        Me.lbl保有数10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数11
        '
        Me.lbl保有数11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数11.Location = New System.Drawing.Point(645, 277)
        Me.lbl保有数11.Name = "lbl保有数11"
        Me.lbl保有数11.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数11.TabIndex = 111
        Me.lbl保有数11.Text = "自由名１"
        Me.lbl保有数11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数12
        '
        Me.lbl保有数12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数12.Location = New System.Drawing.Point(896, 278)
        Me.lbl保有数12.Name = "lbl保有数12"
        Me.lbl保有数12.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数12.TabIndex = 111
        Me.lbl保有数12.Text = "自由名１"
        Me.lbl保有数12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有14
        '
        Me.lbl保有14.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有14.Location = New System.Drawing.Point(258, 311)
        Me.lbl保有14.Name = "lbl保有14"
        Me.lbl保有14.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有14.TabIndex = 100
        Me.lbl保有14.Text = "保有１"
        Me.lbl保有14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有15
        '
        Me.lbl保有15.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有15.Location = New System.Drawing.Point(508, 312)
        Me.lbl保有15.Name = "lbl保有15"
        Me.lbl保有15.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有15.TabIndex = 100
        Me.lbl保有15.Text = "保有１"
        Me.lbl保有15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有16
        '
        Me.lbl保有16.BackColor = System.Drawing.Color.Transparent
        Me.lbl保有16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有16.Location = New System.Drawing.Point(758, 311)
        Me.lbl保有16.Name = "lbl保有16"
        Me.lbl保有16.Size = New System.Drawing.Size(131, 22)
        Me.lbl保有16.TabIndex = 100
        Me.lbl保有16.Text = "保有１"
        Me.lbl保有16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数13
        '
        Me.lbl保有数13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数13.Location = New System.Drawing.Point(145, 313)
        Me.lbl保有数13.Name = "lbl保有数13"
        Me.lbl保有数13.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数13.TabIndex = 111
        Me.lbl保有数13.Text = "自由名１"
        Me.lbl保有数13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数14
        '
        Me.lbl保有数14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数14.Location = New System.Drawing.Point(395, 311)
        Me.lbl保有数14.Name = "lbl保有数14"
        Me.lbl保有数14.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数14.TabIndex = 111
        Me.lbl保有数14.Text = "自由名１"
        Me.lbl保有数14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数15
        '
        Me.lbl保有数15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数15.Location = New System.Drawing.Point(645, 312)
        Me.lbl保有数15.Name = "lbl保有数15"
        Me.lbl保有数15.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数15.TabIndex = 111
        Me.lbl保有数15.Text = "自由名１"
        Me.lbl保有数15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl保有数16
        '
        Me.lbl保有数16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl保有数16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl保有数16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl保有数16.Location = New System.Drawing.Point(896, 313)
        Me.lbl保有数16.Name = "lbl保有数16"
        Me.lbl保有数16.Size = New System.Drawing.Size(106, 20)
        Me.lbl保有数16.TabIndex = 111
        Me.lbl保有数16.Text = "自由名１"
        Me.lbl保有数16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnFree7)
        Me.Controls.Add(Me.btnFree6)
        Me.Controls.Add(Me.btnFree5)
        Me.Controls.Add(Me.btnFree4)
        Me.Controls.Add(Me.btnFree3)
        Me.Controls.Add(Me.btnFree2)
        Me.Controls.Add(Me.btnFree1)
        Me.Controls.Add(Me.lbl自由名7)
        Me.Controls.Add(Me.lbl自由名6)
        Me.Controls.Add(Me.lbl自由名5)
        Me.Controls.Add(Me.lbl自由名4)
        Me.Controls.Add(Me.lbl自由名3)
        Me.Controls.Add(Me.lbl自由名2)
        Me.Controls.Add(Me.lbl保有数16)
        Me.Controls.Add(Me.lbl保有数12)
        Me.Controls.Add(Me.lbl保有数8)
        Me.Controls.Add(Me.lbl保有数4)
        Me.Controls.Add(Me.lbl保有数15)
        Me.Controls.Add(Me.lbl保有数11)
        Me.Controls.Add(Me.lbl保有数7)
        Me.Controls.Add(Me.lbl保有数3)
        Me.Controls.Add(Me.lbl保有数14)
        Me.Controls.Add(Me.lbl保有数10)
        Me.Controls.Add(Me.lbl保有数6)
        Me.Controls.Add(Me.lbl保有数2)
        Me.Controls.Add(Me.lbl保有数13)
        Me.Controls.Add(Me.lbl保有数9)
        Me.Controls.Add(Me.lbl保有数5)
        Me.Controls.Add(Me.lbl保有数1)
        Me.Controls.Add(Me.lbl自由名1)
        Me.Controls.Add(Me.lbl自由7)
        Me.Controls.Add(Me.lbl自由6)
        Me.Controls.Add(Me.lbl自由5)
        Me.Controls.Add(Me.lbl保有16)
        Me.Controls.Add(Me.lbl自由4)
        Me.Controls.Add(Me.lbl保有12)
        Me.Controls.Add(Me.lbl自由3)
        Me.Controls.Add(Me.lbl保有15)
        Me.Controls.Add(Me.lbl保有8)
        Me.Controls.Add(Me.lbl保有11)
        Me.Controls.Add(Me.lbl自由2)
        Me.Controls.Add(Me.lbl保有14)
        Me.Controls.Add(Me.lbl保有7)
        Me.Controls.Add(Me.lbl保有10)
        Me.Controls.Add(Me.lbl保有4)
        Me.Controls.Add(Me.lbl保有6)
        Me.Controls.Add(Me.lbl保有3)
        Me.Controls.Add(Me.lbl保有2)
        Me.Controls.Add(Me.lbl保有情報)
        Me.Controls.Add(Me.lbl保有13)
        Me.Controls.Add(Me.lbl保有9)
        Me.Controls.Add(Me.lbl保有5)
        Me.Controls.Add(Me.lbl保有1)
        Me.Controls.Add(Me.lbl自由1)
        Me.Controls.Add(Me.txt顧客名)
        Me.Controls.Add(Me.lbl顧客名)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "TabPageInfo"
        Me.Size = New System.Drawing.Size(1004, 399)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txt顧客名 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl顧客名 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名6 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名5 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名4 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名3 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名2 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名1 As System.Windows.Forms.Label
    Friend WithEvents lbl自由6 As System.Windows.Forms.Label
    Friend WithEvents lbl自由5 As System.Windows.Forms.Label
    Friend WithEvents lbl自由4 As System.Windows.Forms.Label
    Friend WithEvents lbl自由3 As System.Windows.Forms.Label
    Friend WithEvents lbl自由2 As System.Windows.Forms.Label
    Friend WithEvents lbl自由1 As System.Windows.Forms.Label
    Friend WithEvents lbl自由7 As System.Windows.Forms.Label
    Friend WithEvents lbl自由名7 As System.Windows.Forms.Label
    Friend WithEvents btnFree1 As System.Windows.Forms.Button
    Friend WithEvents btnFree2 As System.Windows.Forms.Button
    Friend WithEvents btnFree3 As System.Windows.Forms.Button
    Friend WithEvents btnFree4 As System.Windows.Forms.Button
    Friend WithEvents btnFree5 As System.Windows.Forms.Button
    Friend WithEvents btnFree6 As System.Windows.Forms.Button
    Friend WithEvents btnFree7 As System.Windows.Forms.Button
    Friend WithEvents lbl保有1 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数1 As System.Windows.Forms.Label
    Friend WithEvents lbl保有情報 As System.Windows.Forms.Label
    Friend WithEvents lbl保有2 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数2 As System.Windows.Forms.Label
    Friend WithEvents lbl保有3 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数3 As System.Windows.Forms.Label
    Friend WithEvents lbl保有4 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数4 As System.Windows.Forms.Label
    Friend WithEvents lbl保有5 As System.Windows.Forms.Label
    Friend WithEvents lbl保有9 As System.Windows.Forms.Label
    Friend WithEvents lbl保有13 As System.Windows.Forms.Label
    Friend WithEvents lbl保有6 As System.Windows.Forms.Label
    Friend WithEvents lbl保有7 As System.Windows.Forms.Label
    Friend WithEvents lbl保有8 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数5 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数6 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数7 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数8 As System.Windows.Forms.Label
    Friend WithEvents lbl保有10 As System.Windows.Forms.Label
    Friend WithEvents lbl保有11 As System.Windows.Forms.Label
    Friend WithEvents lbl保有12 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数9 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数10 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数11 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数12 As System.Windows.Forms.Label
    Friend WithEvents lbl保有14 As System.Windows.Forms.Label
    Friend WithEvents lbl保有15 As System.Windows.Forms.Label
    Friend WithEvents lbl保有16 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数13 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数14 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数15 As System.Windows.Forms.Label
    Friend WithEvents lbl保有数16 As System.Windows.Forms.Label

End Class
