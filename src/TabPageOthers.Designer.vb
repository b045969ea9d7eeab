<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabPageOthers
    Inherits System.Windows.Forms.UserControl

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txt顧客名 = New NnsTextBox.NnsTextBox()
        Me.lbl顧客名 = New System.Windows.Forms.Label()
        Me.lblメモ2 = New System.Windows.Forms.Label()
        Me.txtメモ2 = New NnsTextBox.NnsTextBox()
        Me.lblキャンペーン = New System.Windows.Forms.Label()
        Me.dgv企画 = New System.Windows.Forms.DataGridView()
        Me.CD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STRDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENDDATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv企画, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txt顧客名.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANA
        Me.txt顧客名.NnsDecimal = 0
        Me.txt顧客名.NnsDefault = ""
        Me.txt顧客名.NnsErrValue = False
        Me.txt顧客名.NnsExitCheck = True
        Me.txt顧客名.NnsFormat = ""
        Me.txt顧客名.NnsMaxByte = 40
        Me.txt顧客名.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客名.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NORMAL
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
        'lblメモ2
        '
        Me.lblメモ2.BackColor = System.Drawing.Color.Transparent
        Me.lblメモ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメモ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメモ2.Location = New System.Drawing.Point(3, 52)
        Me.lblメモ2.Name = "lblメモ2"
        Me.lblメモ2.Size = New System.Drawing.Size(166, 22)
        Me.lblメモ2.TabIndex = 3
        Me.lblメモ2.Text = "メモ２ :"
        Me.lblメモ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメモ2
        '
        Me.txtメモ2.AcceptsReturn = True
        Me.txtメモ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ2.HideSelection = False
        Me.txtメモ2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメモ2.Location = New System.Drawing.Point(175, 52)
        Me.txtメモ2.MaxLength = 220
        Me.txtメモ2.Multiline = True
        Me.txtメモ2.Name = "txtメモ2"
        Me.txtメモ2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANA
        Me.txtメモ2.NnsDecimal = 0
        Me.txtメモ2.NnsDefault = ""
        Me.txtメモ2.NnsErrValue = False
        Me.txtメモ2.NnsExitCheck = True
        Me.txtメモ2.NnsFormat = ""
        Me.txtメモ2.NnsMaxByte = 220
        Me.txtメモ2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NORMAL
        Me.txtメモ2.NnsMsg = "入力は全角110文字以内です。"
        Me.txtメモ2.NnsNextFocus = True
        Me.txtメモ2.NnsOnlyChar = ""
        Me.txtメモ2.NnsSelAll = True
        Me.txtメモ2.Nnsﾏｲﾅｽ = False
        Me.txtメモ2.Size = New System.Drawing.Size(520, 89)
        Me.txtメモ2.TabIndex = 138
        Me.txtメモ2.Tag = "56"
        '
        'lblキャンペーン
        '
        Me.lblキャンペーン.BackColor = System.Drawing.Color.Transparent
        Me.lblキャンペーン.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblキャンペーン.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblキャンペーン.Location = New System.Drawing.Point(3, 153)
        Me.lblキャンペーン.Name = "lblキャンペーン"
        Me.lblキャンペーン.Size = New System.Drawing.Size(166, 22)
        Me.lblキャンペーン.TabIndex = 3
        Me.lblキャンペーン.Text = "キャンペーン情報 :"
        Me.lblキャンペーン.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgv企画
        '
        Me.dgv企画.AllowUserToAddRows = False
        Me.dgv企画.AllowUserToDeleteRows = False
        Me.dgv企画.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgv企画.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv企画.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CD, Me.NM, Me.STRDATE, Me.ENDDATE})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv企画.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgv企画.Location = New System.Drawing.Point(175, 153)
        Me.dgv企画.MultiSelect = False
        Me.dgv企画.Name = "dgv企画"
        Me.dgv企画.ReadOnly = True
        Me.dgv企画.RowHeadersVisible = False
        Me.dgv企画.RowTemplate.Height = 21
        Me.dgv企画.Size = New System.Drawing.Size(520, 150)
        Me.dgv企画.TabIndex = 140
        '
        'CD
        '
        Me.CD.HeaderText = "企画コード"
        Me.CD.Name = "CD"
        Me.CD.ReadOnly = True
        '
        'NM
        '
        Me.NM.HeaderText = "企画名"
        Me.NM.Name = "NM"
        Me.NM.ReadOnly = True
        Me.NM.Width = 200
        '
        'STRDATE
        '
        Me.STRDATE.HeaderText = "開始日"
        Me.STRDATE.Name = "STRDATE"
        Me.STRDATE.ReadOnly = True
        Me.STRDATE.Width = 108
        '
        'ENDDATE
        '
        Me.ENDDATE.HeaderText = "終了日"
        Me.ENDDATE.Name = "ENDDATE"
        Me.ENDDATE.ReadOnly = True
        Me.ENDDATE.Width = 108
        '
        'TabPageOthers
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.dgv企画)
        Me.Controls.Add(Me.txtメモ2)
        Me.Controls.Add(Me.txt顧客名)
        Me.Controls.Add(Me.lblキャンペーン)
        Me.Controls.Add(Me.lblメモ2)
        Me.Controls.Add(Me.lbl顧客名)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Name = "TabPageOthers"
        Me.Size = New System.Drawing.Size(1004, 399)
        CType(Me.dgv企画, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txt顧客名 As NnsTextBox.NnsTextBox
    Friend WithEvents lbl顧客名 As System.Windows.Forms.Label
    Friend WithEvents lblメモ2 As System.Windows.Forms.Label
    Private WithEvents txtメモ2 As NnsTextBox.NnsTextBox
    Friend WithEvents lblキャンペーン As System.Windows.Forms.Label
    Friend WithEvents dgv企画 As System.Windows.Forms.DataGridView
    Friend WithEvents CD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STRDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDDATE As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
