<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm顧客検索
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTITLE = New System.Windows.Forms.Label()
        Me.dgvBody = New System.Windows.Forms.DataGridView()
        Me.sel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ADDR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KEITAI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DELDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.lbl名前 = New System.Windows.Forms.Label()
        Me.txt名前 = New NnsTextBox.NnsTextBox()
        Me.gbx検索方法 = New System.Windows.Forms.GroupBox()
        Me.rbn名部分一致 = New System.Windows.Forms.RadioButton()
        Me.rbn名前方一致 = New System.Windows.Forms.RadioButton()
        Me.pnlHead = New System.Windows.Forms.Panel()
        Me.txt店舗 = New NnsTextBox.NnsTextBox()
        Me.txt顧客番号 = New NnsTextBox.NnsTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt携帯 = New NnsTextBox.NnsTextBox()
        Me.lbl携帯 = New System.Windows.Forms.Label()
        Me.txt電話 = New NnsTextBox.NnsTextBox()
        Me.lbl電話 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbn住部分一致 = New System.Windows.Forms.RadioButton()
        Me.rbn住前方一致 = New System.Windows.Forms.RadioButton()
        Me.txt住所 = New NnsTextBox.NnsTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbn対象 = New System.Windows.Forms.RadioButton()
        Me.rbn対象外 = New System.Windows.Forms.RadioButton()
        Me.lbl住所 = New System.Windows.Forms.Label()
        Me.txt郵便 = New NnsTextBox.NnsTextBox()
        Me.lbl郵便Nm = New System.Windows.Forms.Label()
        Me.lbl郵便 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx検索方法.SuspendLayout()
        Me.pnlHead.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.Blue
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.Yellow
        Me.lblTITLE.Location = New System.Drawing.Point(4, 4)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(788, 28)
        Me.lblTITLE.TabIndex = 78
        Me.lblTITLE.Text = "顧客検索処理"
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvBody
        '
        Me.dgvBody.AllowUserToAddRows = False
        Me.dgvBody.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBody.ColumnHeadersHeight = 24
        Me.dgvBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBody.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sel, Me.CCD, Me.NM, Me.ADDR, Me.TEL, Me.KEITAI, Me.DELDATE})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBody.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvBody.Location = New System.Drawing.Point(4, 160)
        Me.dgvBody.Name = "dgvBody"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvBody.RowHeadersVisible = False
        Me.dgvBody.RowHeadersWidth = 4
        Me.dgvBody.RowTemplate.Height = 21
        Me.dgvBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvBody.Size = New System.Drawing.Size(788, 444)
        Me.dgvBody.TabIndex = 7
        '
        'sel
        '
        Me.sel.HeaderText = "選択"
        Me.sel.Name = "sel"
        Me.sel.Text = "選択"
        Me.sel.UseColumnTextForButtonValue = True
        Me.sel.Width = 50
        '
        'CCD
        '
        Me.CCD.DataPropertyName = "CCD"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CCD.DefaultCellStyle = DataGridViewCellStyle2
        Me.CCD.HeaderText = "顧客番号"
        Me.CCD.Name = "CCD"
        Me.CCD.Width = 85
        '
        'NM
        '
        Me.NM.DataPropertyName = "NM"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.NM.DefaultCellStyle = DataGridViewCellStyle4
        Me.NM.HeaderText = "名前*"
        Me.NM.Name = "NM"
        Me.NM.Width = 150
        '
        'ADDR
        '
        Me.ADDR.DataPropertyName = "ADDR"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ADDR.DefaultCellStyle = DataGridViewCellStyle3
        Me.ADDR.HeaderText = "住所*"
        Me.ADDR.Name = "ADDR"
        Me.ADDR.Width = 250
        '
        'TEL
        '
        Me.TEL.DataPropertyName = "TEL"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TEL.DefaultCellStyle = DataGridViewCellStyle5
        Me.TEL.HeaderText = "電話番号*"
        Me.TEL.Name = "TEL"
        Me.TEL.Width = 102
        '
        'KEITAI
        '
        Me.KEITAI.DataPropertyName = "KEITAI"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.KEITAI.DefaultCellStyle = DataGridViewCellStyle6
        Me.KEITAI.HeaderText = "携帯*"
        Me.KEITAI.Name = "KEITAI"
        Me.KEITAI.Width = 102
        '
        'DELDATE
        '
        Me.DELDATE.DataPropertyName = "DELDATE"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "0000/00/00"
        Me.DELDATE.DefaultCellStyle = DataGridViewCellStyle9
        Me.DELDATE.HeaderText = "削"
        Me.DELDATE.Name = "DELDATE"
        Me.DELDATE.Width = 30
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 608)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(796, 92)
        Me.CntFP.TabIndex = 1
        '
        'lbl名前
        '
        Me.lbl名前.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl名前.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名前.Location = New System.Drawing.Point(6, 50)
        Me.lbl名前.Name = "lbl名前"
        Me.lbl名前.Size = New System.Drawing.Size(120, 24)
        Me.lbl名前.TabIndex = 447
        Me.lbl名前.Text = "名前 :"
        Me.lbl名前.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt名前
        '
        Me.txt名前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名前.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt名前.Location = New System.Drawing.Point(128, 50)
        Me.txt名前.MaxLength = 40
        Me.txt名前.Name = "txt名前"
        Me.txt名前.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt名前.NnsDecimal = 0
        Me.txt名前.NnsDefault = ""
        Me.txt名前.NnsErrValue = False
        Me.txt名前.NnsExitCheck = True
        Me.txt名前.NnsFormat = ""
        Me.txt名前.NnsMaxByte = 40
        Me.txt名前.NnsMaxValue = CType(99999999, Decimal)
        Me.txt名前.NnsMinValue = CType(0, Decimal)
        Me.txt名前.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Non
        Me.txt名前.NnsMsg = ""
        Me.txt名前.NnsNextFocus = True
        Me.txt名前.NnsOnlyChar = ""
        Me.txt名前.NnsSelAll = True
        Me.txt名前.Nnsﾏｲﾅｽ = False
        Me.txt名前.Size = New System.Drawing.Size(364, 22)
        Me.txt名前.TabIndex = 3
        '
        'gbx検索方法
        '
        Me.gbx検索方法.Controls.Add(Me.rbn名部分一致)
        Me.gbx検索方法.Controls.Add(Me.rbn名前方一致)
        Me.gbx検索方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbx検索方法.Location = New System.Drawing.Point(596, 32)
        Me.gbx検索方法.Name = "gbx検索方法"
        Me.gbx検索方法.Size = New System.Drawing.Size(184, 32)
        Me.gbx検索方法.TabIndex = 466
        Me.gbx検索方法.TabStop = False
        '
        'rbn名部分一致
        '
        Me.rbn名部分一致.AutoSize = True
        Me.rbn名部分一致.Checked = True
        Me.rbn名部分一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn名部分一致.Location = New System.Drawing.Point(96, 8)
        Me.rbn名部分一致.Name = "rbn名部分一致"
        Me.rbn名部分一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn名部分一致.TabIndex = 202
        Me.rbn名部分一致.TabStop = True
        Me.rbn名部分一致.Text = "部分一致"
        Me.rbn名部分一致.UseVisualStyleBackColor = True
        '
        'rbn名前方一致
        '
        Me.rbn名前方一致.AutoSize = True
        Me.rbn名前方一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn名前方一致.Location = New System.Drawing.Point(8, 8)
        Me.rbn名前方一致.Name = "rbn名前方一致"
        Me.rbn名前方一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn名前方一致.TabIndex = 201
        Me.rbn名前方一致.Text = "前方一致"
        Me.rbn名前方一致.UseVisualStyleBackColor = True
        '
        'pnlHead
        '
        Me.pnlHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHead.Controls.Add(Me.Label6)
        Me.pnlHead.Controls.Add(Me.txt店舗)
        Me.pnlHead.Controls.Add(Me.txt顧客番号)
        Me.pnlHead.Controls.Add(Me.Label5)
        Me.pnlHead.Controls.Add(Me.Label3)
        Me.pnlHead.Controls.Add(Me.Label2)
        Me.pnlHead.Controls.Add(Me.Label1)
        Me.pnlHead.Controls.Add(Me.Label4)
        Me.pnlHead.Controls.Add(Me.txt携帯)
        Me.pnlHead.Controls.Add(Me.lbl携帯)
        Me.pnlHead.Controls.Add(Me.txt電話)
        Me.pnlHead.Controls.Add(Me.lbl電話)
        Me.pnlHead.Controls.Add(Me.GroupBox2)
        Me.pnlHead.Controls.Add(Me.txt住所)
        Me.pnlHead.Controls.Add(Me.GroupBox1)
        Me.pnlHead.Controls.Add(Me.lbl住所)
        Me.pnlHead.Controls.Add(Me.txt郵便)
        Me.pnlHead.Controls.Add(Me.lbl郵便Nm)
        Me.pnlHead.Controls.Add(Me.lbl郵便)
        Me.pnlHead.Controls.Add(Me.gbx検索方法)
        Me.pnlHead.Controls.Add(Me.txt名前)
        Me.pnlHead.Controls.Add(Me.lbl名前)
        Me.pnlHead.Location = New System.Drawing.Point(4, 38)
        Me.pnlHead.Name = "pnlHead"
        Me.pnlHead.Size = New System.Drawing.Size(788, 122)
        Me.pnlHead.TabIndex = 0
        '
        'txt店舗
        '
        Me.txt店舗.BackColor = System.Drawing.SystemColors.Window
        Me.txt店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.txt店舗.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗.Location = New System.Drawing.Point(616, 9)
        Me.txt店舗.MaxLength = 5
        Me.txt店舗.Name = "txt店舗"
        Me.txt店舗.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt店舗.NnsDecimal = 0
        Me.txt店舗.NnsDefault = ""
        Me.txt店舗.NnsErrValue = False
        Me.txt店舗.NnsExitCheck = True
        Me.txt店舗.NnsFormat = ""
        Me.txt店舗.NnsMaxByte = 5
        Me.txt店舗.NnsMaxValue = CType(99999, Decimal)
        Me.txt店舗.NnsMinValue = CType(1, Decimal)
        Me.txt店舗.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Only_0_to_9
        Me.txt店舗.NnsMsg = ""
        Me.txt店舗.NnsNextFocus = True
        Me.txt店舗.NnsOnlyChar = ""
        Me.txt店舗.NnsSelAll = True
        Me.txt店舗.Nnsﾏｲﾅｽ = False
        Me.txt店舗.Size = New System.Drawing.Size(53, 20)
        Me.txt店舗.TabIndex = 1
        Me.txt店舗.Tag = "8"
        Me.txt店舗.Text = "99999"
        Me.txt店舗.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt顧客番号
        '
        Me.txt顧客番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt顧客番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客番号.Location = New System.Drawing.Point(126, 3)
        Me.txt顧客番号.MaxLength = 10
        Me.txt顧客番号.Name = "txt顧客番号"
        Me.txt顧客番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt顧客番号.NnsDecimal = 0
        Me.txt顧客番号.NnsDefault = ""
        Me.txt顧客番号.NnsErrValue = False
        Me.txt顧客番号.NnsExitCheck = True
        Me.txt顧客番号.NnsFormat = ""
        Me.txt顧客番号.NnsMaxByte = 10
        Me.txt顧客番号.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt顧客番号.NnsMinValue = CType(1, Decimal)
        Me.txt顧客番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Only_0_to_9
        Me.txt顧客番号.NnsMsg = ""
        Me.txt顧客番号.NnsNextFocus = True
        Me.txt顧客番号.NnsOnlyChar = ""
        Me.txt顧客番号.NnsSelAll = True
        Me.txt顧客番号.Nnsﾏｲﾅｽ = False
        Me.txt顧客番号.Size = New System.Drawing.Size(124, 23)
        Me.txt顧客番号.TabIndex = 0
        Me.txt顧客番号.Tag = "8"
        Me.txt顧客番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(496, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 478
        Me.Label5.Text = "店舗*:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 24)
        Me.Label3.TabIndex = 478
        Me.Label3.Text = "顧客番号 :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(496, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.TabIndex = 476
        Me.Label2.Text = "住所検索方法:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(496, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 475
        Me.Label1.Text = "名前検索方法:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(496, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 24)
        Me.Label4.TabIndex = 474
        Me.Label4.Text = "削除済み顧客:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt携帯
        '
        Me.txt携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt携帯.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt携帯.Location = New System.Drawing.Point(372, 98)
        Me.txt携帯.MaxLength = 15
        Me.txt携帯.Name = "txt携帯"
        Me.txt携帯.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt携帯.NnsDecimal = 0
        Me.txt携帯.NnsDefault = ""
        Me.txt携帯.NnsErrValue = False
        Me.txt携帯.NnsExitCheck = True
        Me.txt携帯.NnsFormat = ""
        Me.txt携帯.NnsMaxByte = 15
        Me.txt携帯.NnsMaxValue = CType(0, Decimal)
        Me.txt携帯.NnsMinValue = CType(0, Decimal)
        Me.txt携帯.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Non
        Me.txt携帯.NnsMsg = ""
        Me.txt携帯.NnsNextFocus = True
        Me.txt携帯.NnsOnlyChar = "1234567890-"
        Me.txt携帯.NnsSelAll = True
        Me.txt携帯.Nnsﾏｲﾅｽ = False
        Me.txt携帯.Size = New System.Drawing.Size(120, 20)
        Me.txt携帯.TabIndex = 6
        Me.txt携帯.Tag = "8"
        '
        'lbl携帯
        '
        Me.lbl携帯.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯.Location = New System.Drawing.Point(252, 98)
        Me.lbl携帯.Name = "lbl携帯"
        Me.lbl携帯.Size = New System.Drawing.Size(120, 20)
        Me.lbl携帯.TabIndex = 473
        Me.lbl携帯.Text = "携帯番号 :"
        Me.lbl携帯.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt電話
        '
        Me.txt電話.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt電話.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt電話.Location = New System.Drawing.Point(128, 98)
        Me.txt電話.MaxLength = 15
        Me.txt電話.Name = "txt電話"
        Me.txt電話.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt電話.NnsDecimal = 0
        Me.txt電話.NnsDefault = ""
        Me.txt電話.NnsErrValue = False
        Me.txt電話.NnsExitCheck = True
        Me.txt電話.NnsFormat = ""
        Me.txt電話.NnsMaxByte = 15
        Me.txt電話.NnsMaxValue = CType(0, Decimal)
        Me.txt電話.NnsMinValue = CType(0, Decimal)
        Me.txt電話.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Non
        Me.txt電話.NnsMsg = ""
        Me.txt電話.NnsNextFocus = True
        Me.txt電話.NnsOnlyChar = "1234567890-"
        Me.txt電話.NnsSelAll = True
        Me.txt電話.Nnsﾏｲﾅｽ = False
        Me.txt電話.Size = New System.Drawing.Size(120, 20)
        Me.txt電話.TabIndex = 5
        Me.txt電話.Tag = "8"
        '
        'lbl電話
        '
        Me.lbl電話.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話.Location = New System.Drawing.Point(6, 98)
        Me.lbl電話.Name = "lbl電話"
        Me.lbl電話.Size = New System.Drawing.Size(120, 20)
        Me.lbl電話.TabIndex = 471
        Me.lbl電話.Text = "電話番号 :"
        Me.lbl電話.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbn住部分一致)
        Me.GroupBox2.Controls.Add(Me.rbn住前方一致)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(596, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 32)
        Me.GroupBox2.TabIndex = 469
        Me.GroupBox2.TabStop = False
        '
        'rbn住部分一致
        '
        Me.rbn住部分一致.AutoSize = True
        Me.rbn住部分一致.Checked = True
        Me.rbn住部分一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn住部分一致.Location = New System.Drawing.Point(96, 8)
        Me.rbn住部分一致.Name = "rbn住部分一致"
        Me.rbn住部分一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn住部分一致.TabIndex = 202
        Me.rbn住部分一致.TabStop = True
        Me.rbn住部分一致.Text = "部分一致"
        Me.rbn住部分一致.UseVisualStyleBackColor = True
        '
        'rbn住前方一致
        '
        Me.rbn住前方一致.AutoSize = True
        Me.rbn住前方一致.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn住前方一致.Location = New System.Drawing.Point(8, 8)
        Me.rbn住前方一致.Name = "rbn住前方一致"
        Me.rbn住前方一致.Size = New System.Drawing.Size(81, 17)
        Me.rbn住前方一致.TabIndex = 201
        Me.rbn住前方一致.Text = "前方一致"
        Me.rbn住前方一致.UseVisualStyleBackColor = True
        '
        'txt住所
        '
        Me.txt住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt住所.Location = New System.Drawing.Point(128, 74)
        Me.txt住所.MaxLength = 40
        Me.txt住所.Name = "txt住所"
        Me.txt住所.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt住所.NnsDecimal = 0
        Me.txt住所.NnsDefault = ""
        Me.txt住所.NnsErrValue = False
        Me.txt住所.NnsExitCheck = True
        Me.txt住所.NnsFormat = ""
        Me.txt住所.NnsMaxByte = 40
        Me.txt住所.NnsMaxValue = CType(99999999, Decimal)
        Me.txt住所.NnsMinValue = CType(0, Decimal)
        Me.txt住所.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Non
        Me.txt住所.NnsMsg = ""
        Me.txt住所.NnsNextFocus = True
        Me.txt住所.NnsOnlyChar = ""
        Me.txt住所.NnsSelAll = True
        Me.txt住所.Nnsﾏｲﾅｽ = False
        Me.txt住所.Size = New System.Drawing.Size(364, 22)
        Me.txt住所.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbn対象)
        Me.GroupBox1.Controls.Add(Me.rbn対象外)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(596, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 28)
        Me.GroupBox1.TabIndex = 467
        Me.GroupBox1.TabStop = False
        '
        'rbn対象
        '
        Me.rbn対象.AutoSize = True
        Me.rbn対象.Checked = True
        Me.rbn対象.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn対象.Location = New System.Drawing.Point(8, 8)
        Me.rbn対象.Name = "rbn対象"
        Me.rbn対象.Size = New System.Drawing.Size(53, 17)
        Me.rbn対象.TabIndex = 202
        Me.rbn対象.TabStop = True
        Me.rbn対象.Text = "対象"
        Me.rbn対象.UseVisualStyleBackColor = True
        '
        'rbn対象外
        '
        Me.rbn対象外.AutoSize = True
        Me.rbn対象外.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn対象外.Location = New System.Drawing.Point(96, 8)
        Me.rbn対象外.Name = "rbn対象外"
        Me.rbn対象外.Size = New System.Drawing.Size(67, 17)
        Me.rbn対象外.TabIndex = 201
        Me.rbn対象外.Text = "対象外"
        Me.rbn対象外.UseVisualStyleBackColor = True
        '
        'lbl住所
        '
        Me.lbl住所.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所.Location = New System.Drawing.Point(6, 74)
        Me.lbl住所.Name = "lbl住所"
        Me.lbl住所.Size = New System.Drawing.Size(120, 24)
        Me.lbl住所.TabIndex = 467
        Me.lbl住所.Text = "住所 :"
        Me.lbl住所.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt郵便
        '
        Me.txt郵便.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便.Location = New System.Drawing.Point(128, 30)
        Me.txt郵便.MaxLength = 8
        Me.txt郵便.Name = "txt郵便"
        Me.txt郵便.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.All_chara
        Me.txt郵便.NnsDecimal = 0
        Me.txt郵便.NnsDefault = ""
        Me.txt郵便.NnsErrValue = False
        Me.txt郵便.NnsExitCheck = True
        Me.txt郵便.NnsFormat = ""
        Me.txt郵便.NnsMaxByte = 8
        Me.txt郵便.NnsMaxValue = CType(0, Decimal)
        Me.txt郵便.NnsMinValue = CType(0, Decimal)
        Me.txt郵便.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Non
        Me.txt郵便.NnsMsg = ""
        Me.txt郵便.NnsNextFocus = True
        Me.txt郵便.NnsOnlyChar = "1234567890-"
        Me.txt郵便.NnsSelAll = True
        Me.txt郵便.Nnsﾏｲﾅｽ = False
        Me.txt郵便.Size = New System.Drawing.Size(68, 20)
        Me.txt郵便.TabIndex = 2
        Me.txt郵便.Tag = "8"
        '
        'lbl郵便Nm
        '
        Me.lbl郵便Nm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl郵便Nm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便Nm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便Nm.Location = New System.Drawing.Point(196, 30)
        Me.lbl郵便Nm.Name = "lbl郵便Nm"
        Me.lbl郵便Nm.Size = New System.Drawing.Size(288, 20)
        Me.lbl郵便Nm.TabIndex = 469
        Me.lbl郵便Nm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl郵便
        '
        Me.lbl郵便.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便.Location = New System.Drawing.Point(6, 30)
        Me.lbl郵便.Name = "lbl郵便"
        Me.lbl郵便.Size = New System.Drawing.Size(120, 20)
        Me.lbl郵便.TabIndex = 467
        Me.lbl郵便.Text = "郵便 :"
        Me.lbl郵便.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(675, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 12)
        Me.Label6.TabIndex = 479
        Me.Label6.Text = "99999:全店対象"
        '
        'Frm顧客検索
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.dgvBody)
        Me.Controls.Add(Me.pnlHead)
        Me.Controls.Add(Me.lblTITLE)
        Me.KeyPreview = True
        Me.Name = "Frm顧客検索"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客検索処理"
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx検索方法.ResumeLayout(False)
        Me.gbx検索方法.PerformLayout()
        Me.pnlHead.ResumeLayout(False)
        Me.pnlHead.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTITLE As System.Windows.Forms.Label
    Friend WithEvents dgvBody As System.Windows.Forms.DataGridView
    Friend WithEvents CntFP As cntFkeyPanel86.cntFkeyPanel86
    Friend WithEvents lbl名前 As System.Windows.Forms.Label
    Friend WithEvents txt名前 As NnsTextBox.NnsTextBox
    Friend WithEvents gbx検索方法 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn名部分一致 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn名前方一致 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlHead As System.Windows.Forms.Panel
    Friend WithEvents txt郵便 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl郵便 As System.Windows.Forms.Label
    Friend WithEvents lbl郵便Nm As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn対象外 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn対象 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbn住部分一致 As System.Windows.Forms.RadioButton
    Friend WithEvents rbn住前方一致 As System.Windows.Forms.RadioButton
    Friend WithEvents txt住所 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl住所 As System.Windows.Forms.Label
    Friend WithEvents txt電話 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl電話 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt携帯 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl携帯 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sel As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ADDR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KEITAI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DELDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt顧客番号 As NnsTextBox.NnsTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt店舗 As NnsTextBox.NnsTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
