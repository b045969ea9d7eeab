' Shows one customer's name, second memo and linked campaigns on a tab page, and applies a
' per-item layout and access-level definition to those controls. SetFormDefineXml must run first:
' it stores a 項目 item in each control's Tag, and the Enter, Home, default-value and tab-skip logic
' all read it back. Assigning udtKMF refreshes the display, and SetDisplay reads the campaign
' codes from KIKATR and their details from KIKAMF. SetGobjKmf copies the edited memo back into the
' shared gobjKmf record. Keyboard navigation either moves focus within the page or hands over to
' nextTabPage through the parent form.
Imports H1001AFT.ModH1001AFT_Main
Imports H1001AFT.FormDefineXml
Imports Oracle.DataAccess.Client

Public Class TabPageOthers

#Region "メンバー変数"
    Private _udtKMF As clsKMF.mclsKMF.Data
    ''' <summary>
    ''' Tab page that the parent form selects when focus runs past the last control, or when this
    ''' page has nothing usable.
    ''' </summary>
    Public nextTabPage As TabPage
    ''' <summary>
    ''' Starts True, so the page is not skipped before SetFormDefineXml has run; that method
    ''' recomputes it.
    ''' </summary>
    Private ExistEnabledControl As Boolean = True
    ''' <summary>
    ''' Value bound to KUBN in GetKikaTr, so only KIKATR rows of this kind are listed.
    ''' </summary>
    Private C_KIKATR_KUBN As Integer = 1 ' 基本
#End Region

    ' プロパティで値をセットする構造体
    Public Property udtKMF() As clsKMF.mclsKMF.Data
        Get
            Return _udtKMF
        End Get
        Set(ByVal Value As clsKMF.mclsKMF.Data)
            _udtKMF = Value
            ' Every assignment redraws the page and reloads the campaign grid from the database.
            SetDisplay()
        End Set
    End Property

#Region "空間"

#Region "TabPage_顧客名"
    Public Property Txt顧客名Text() As String
        Get
            Return txt顧客名.Text
        End Get
        Set(ByVal Value As String)
            txt顧客名.Text = Value
        End Set
    End Property
#End Region


#End Region

#Region "コンストラクタ"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' Parks every top-level control at TabIndex 9999 with no tab stop, so only controls that
        ' SetFormDefineXml places get a real tab order.
        Dim ctrl As Control
        For Each ctrl In Controls
            ctrl.TabIndex = 9999
            ctrl.TabStop = False
            ' Compares the exact type, so a subclass of NnsTextBox gets no Leave handler.
            If GetType(NnsTextBox.NnsTextBox) = ctrl.GetType Then
                AddHandler ctrl.Leave, AddressOf subTextBox_Leave
                AddHandler ctrl.LostFocus, AddressOf subTextBox_Leave
            End If
            AddHandler ctrl.Enter, AddressOf subOnEnter

            '2014/04/23 Enterキー押下時にカーソル移動を行うかどうかで表示コントロールの値がおかしくなる現象の応急処置
            '現象：タグの集計でカーソル移動した時に、移動先のコントロールの中身に移動前のコントロールの値が設定される
            AddHandler ctrl.PreviewKeyDown, AddressOf MePreviewKeyDown
        Next

    End Sub
#End Region

#Region "DB値をGOBJ_KMFにセット"
    ''' <summary>
    ''' Writes back only the second memo, trimmed; the customer name is not copied into gobjKmf.
    ''' </summary>
    Public Sub SetGobjKmf()
        With gobjKmf.mudtKMF(0)
            .mstrMEMO2 = txtメモ2.Text.Trim
        End With
    End Sub
#End Region

#Region "画面クリア（明示的に使用）"
    Public Sub sub画面初期化()
        Me.txt顧客名.Text = Nothing

        ' メモ2追加 2013/11/28
        Me.txtメモ2.Text = Nothing
        Me.dgv企画.Rows.Clear()

    End Sub
#End Region

#Region "デフォルト値設定　初期化時に使用（それぞれのタブページ)"
    Public Sub subSetDefault()
        ' Expects the Tag set by SetFormDefineXml; if the Tag is Nothing, reading mstrNewSet
        ' fails.
        With CType(Me.txt顧客名.Tag, 項目)
            Me.txt顧客名.Text = .mstrNewSet.Trim
        End With
        ' メモ2追加 2013/11/28
        With CType(Me.txtメモ2.Tag, 項目)
            Me.txtメモ2.Text = .mstrNewSet.Trim
        End With
        Me.dgv企画.Rows.Clear()
    End Sub
#End Region

#Region "フォーカス取得"
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)

        ' When no item passed the level check, message 92 is shown and focus jumps straight to
        ' nextTabPage.
        MyBase.OnEnter(e)

        'コントロールがすべて使用禁止モードだったらとばす
        DebugLog(Nothing)

        If ExistEnabledControl = False Then
            gobjCommDB.FncGET_MSG(92, 0)
            MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")

            CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(Me.nextTabPage)
            Exit Sub
        End If

    End Sub
#End Region

#Region "ディスプレイにセット（プロパティ使用で値セット時）"
    Private Sub SetDisplay()

        With _udtKMF

            ' Both text values come from the record that was just assigned, trimmed of padding.
            Me.txt顧客名.Text = .mstrNM.Trim
            ' メモ2追加 2013/11/28
            Me.txtメモ2.Text = .mstrMEMO2.Trim

            Dim kikaList As List(Of Integer)
            Dim kensu As Integer
            Dim tmpkaisu As Integer
            Dim tmpint企画コード As Integer

            Me.dgv企画.Rows.Clear()

            ' 企画番号を取得
            kikaList = GetKikaTr(.mlngCCD)

            ' For each campaign code, the shared gobjKikaKmf is cleared and queried with the ini
            ' company and store 0, and kensu receives the count.
            With gobjKikaKmf
                For Each tmpint企画コード In kikaList
                    .sub顧客企画_Clear_All()
                    .mintKaisya = gintIni会社
                    .mintCd = tmpint企画コード
                    .mintTenpo = 0
                    .fncKIKAMF_Select(kensu)

                    For tmpkaisu = 0 To kensu
                        ' Each row holds the code, the name, and the start and end dates, which
                        ' are stored as integers and formatted with slashes, e.g. 20140423 becomes
                        ' "2014/04/23".
                        Me.dgv企画.Rows.Add(tmpint企画コード, .mudtKIKAMF(tmpkaisu).mstrNM, Format(.mudtKIKAMF(tmpkaisu).mintSTRDATE, "0000/00/00"), Format(.mudtKIKAMF(tmpkaisu).mintENDDATE, "0000/00/00"))
                    Next
                Next
            End With
            ' Clearing CurrentCell leaves no row shown as selected after the reload.
            Me.dgv企画.CurrentCell = Nothing

        End With
    End Sub
#End Region

#Region "Get キャンペーン"
    '【KIKATRからキャンペーン件数を取得】
    Public Function GetKikaTr(ByVal ccd As Long) As List(Of Integer)

        ' Starts empty, so a query that fails or finds nothing returns an empty list rather than
        ' Nothing.
        GetKikaTr = New List(Of Integer)

        Dim cmd As New OracleCommand
        Dim dr As OracleDataReader

        '''''''''''''''' SQL文を生成 ''''''''''''''''''''''''
        Dim sql As String = ""
        sql &= "SELECT "
        ' NVL turns a null CD into 0, so CInt below never receives DBNull.
        sql &= "    NVL(CD, 0) AS CD "
        sql &= "FROM "
        sql &= "    KIKATR "
        sql &= "WHERE "
        sql &= "    KAISYA = :KAISYA "
        sql &= "AND CODE = :CODE "
        sql &= "AND KUBN = :KUBN"

        Try
            With cmd
                .CommandText = sql
                .Connection = mcnnMate
                ' The parameters are added in the same order as the placeholders, which matters
                ' because ODP.NET binds by position unless BindByName is set.
                .Parameters.Add(New OracleParameter("KAISYA", gintIni会社))
                .Parameters.Add(New OracleParameter("CODE", ccd))
                .Parameters.Add(New OracleParameter("KUBN", C_KIKATR_KUBN))
            End With

            dr = cmd.ExecuteReader

            With dr
                If .HasRows = True Then
                    While .Read
                        GetKikaTr.Add(CInt(dr("CD")))
                    End While
                End If
                .Close()
            End With
        Catch ex As Exception
            ' The error is logged together with the SQL text, and the codes read so far are still
            ' returned.
            gobjCommDB.psbログ出力ERR(gstrPGMID, sql, ex)
        End Try

    End Function
#End Region

#Region "DO KeyDown"
    Public Sub TabPage_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        DebugLog("e.KeyCode=" & e.KeyCode.ToString)

        If e.KeyCode = Keys.Up Then
            ' Up and Down move focus backward and forward among tab-stop controls and wrap around
            ' at either end.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        ElseIf e.KeyCode = Keys.Down Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        ElseIf e.KeyCode = Keys.Home Then
            Dim item As 項目 = CType(Me.ActiveControl.Tag, 項目)
            ' Home is handled only for items whose mintHome is positive.
            If (item Is Nothing OrElse item.mintHome <= 0) = True Then
            Else
                HomeKeyDown(item)
            End If

        ElseIf (e.KeyCode = Keys.Enter) Or (e.KeyCode = Keys.Tab) Then
            ' DoEvents lets pending events, such as the text box's own checks, finish before
            ' NnsErrValueSh is read.
            Application.DoEvents()
            If NnsTextBox.NnsTextBox.NnsErrValueSh = False Then
                ' Does not wrap, so running past the last control returns False and the parent
                ' form moves on to nextTabPage.
                Dim IsSelect As Boolean = Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
                If IsSelect = False Then
                    CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(Me.nextTabPage)
                End If
            End If

        ElseIf e.KeyCode = Keys.Space Then
            ' Space toggles only a plain CheckBox; subclasses are compared by exact type and left
            ' unchanged.
            If Me.ActiveControl.GetType = GetType(CheckBox) Then
                CType(Me.ActiveControl, CheckBox).Checked = Not CType(Me.ActiveControl, CheckBox).Checked
            End If

        End If

    End Sub

    Private Sub HomeKeyDown(ByVal item As 項目)

    End Sub
#End Region

#Region "テキストボックス位置・長さ・ﾀｲﾌﾟ・タブストップ位置　セット"
    Public Sub SetFormDefineXml(ByVal itemlist As List(Of 項目))

        ExistEnabledControl = False

        For Each item As 項目 In itemlist
            ' The page counts as usable if any item's level reaches either the terminal or the
            ' staff level.
            If (item.mintLevel >= gintIni端末Level) Or (item.mintLevel >= gintIni担当Level) Then
                ExistEnabledControl = True
            End If

            Select Case item.mXmlDataOthers
                ' Each control is first hidden and disabled, then shown and placed only when its
                ' level is positive and meets either threshold. mintLine sets the top, mintPos1
                ' the label's left edge and mintPos2 the input's left edge.
                Case C_XmlDataOthers.顧客名
                    With item
                        Me.lbl顧客名.Visible = False
                        Me.txt顧客名.Visible = False
                        Me.txt顧客名.Enabled = False
                        ' The customer name stays read-only even when it is shown.
                        Me.txt顧客名.ReadOnly = True
                        Me.txt顧客名.Tag = item
                        If (.mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level)) Then
                            Me.lbl顧客名.Visible = True
                            Me.txt顧客名.Visible = True
                            Me.lbl顧客名.Text = .mstrName
                            Me.lbl顧客名.Top = .mintLine
                            Me.txt顧客名.Top = .mintLine
                            Me.lbl顧客名.Left = .mintPos1
                            Me.txt顧客名.Left = .mintPos2
                            Me.txt顧客名.TabIndex = .mintIndex
                            Me.txt顧客名.TabStop = (.mintTabStop <> 0)
                            Me.txt顧客名.Enabled = True
                        End If
                    End With
                Case C_XmlDataOthers.メモ2  ' メモ２追加 2013/11/28
                    With item
                        Me.lblメモ2.Visible = False
                        Me.txtメモ2.Visible = False
                        Me.txtメモ2.Enabled = False
                        ' Flag 60 in gobjKmf records whether the second memo is active for this
                        ' user.
                        gobjKmf.mbln有効(60) = False
                        Me.txtメモ2.Tag = item
                        If (.mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level)) Then
                            Me.lblメモ2.Visible = True
                            Me.txtメモ2.Visible = True
                            Me.lblメモ2.Text = .mstrName
                            Me.lblメモ2.Top = .mintLine
                            Me.txtメモ2.Top = .mintLine
                            Me.lblメモ2.Left = .mintPos1
                            Me.txtメモ2.Left = .mintPos2
                            Me.txtメモ2.TabIndex = .mintIndex
                            Me.txtメモ2.TabStop = (.mintTabStop <> 0)
                            gobjKmf.mbln有効(60) = True
                            Me.txtメモ2.Enabled = True
                        End If
                    End With
                Case C_XmlDataOthers.キャンペーン
                    With item
                        Me.lblキャンペーン.Visible = False
                        Me.dgv企画.Visible = False
                        Me.dgv企画.Enabled = False

                        Me.dgv企画.Tag = item

                        If (.mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level)) Then
                            Me.lblキャンペーン.Visible = True
                            Me.dgv企画.Visible = True
                            Me.lblキャンペーン.Text = .mstrName
                            Me.lblキャンペーン.Top = .mintLine
                            Me.dgv企画.Top = .mintLine
                            Me.lblキャンペーン.Left = .mintPos1
                            Me.dgv企画.Left = .mintPos2
                            Me.dgv企画.TabIndex = .mintIndex
                            Me.dgv企画.TabStop = (.mintTabStop <> 0)

                            Me.dgv企画.Enabled = True
                        End If
                    End With
            End Select
        Next

    End Sub
#End Region

#Region "サブルーチン-OnEnter"
    Private Sub subOnEnter(ByVal sender As Object, ByVal e As EventArgs)

        Dim ctrl As Control = CType(sender, Control)

        ' Controls without an item in their Tag are ignored.
        Dim item As 項目 = CType(ctrl.Tag, 項目)
        If item Is Nothing Then
        ElseIf (item.mintTabStop = 0) Then  ' タブストップしないせってい
            ' An item defined with no tab stop passes focus straight on to the next control.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Else        ' タブストップする設定なら　
            CType(Me.ParentForm, mFrmH1001AFT).ShowMemo(item.mstrMemo1)
        End If

    End Sub
#End Region

#Region "サブルーチン-OnLost"
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As EventArgs)

        DebugLog("sender=" & CType(sender, TextBox).Name)
        ' Clearing the selection on leave keeps the text from staying highlighted.
        CType(sender, TextBox).SelectionLength = 0

    End Sub
#End Region

#Region "サブルーチン-PreviewKeyDown 2014/04/23"
    Private Sub MePreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        '入力キーチェック
        Select Case e.KeyCode
            Case Keys.Up, Keys.Left, Keys.Right, Keys.Down, Keys.Tab
                ' Marking these keys as input keys keeps them from being handled as dialog
                ' navigation keys before KeyDown.
                e.IsInputKey = True
        End Select
    End Sub
#End Region

    Private Sub txtメモ2_TextChanged(sender As Object, e As EventArgs) Handles txtメモ2.TextChanged
        Dim strText As String = txtメモ2.Text
        ' Limits the memo by its Shift_JIS byte length rather than its character count.
        Dim maxByte As Integer = txtメモ2.NnsMaxByte
        Dim byteCount As Integer

        If strText = Nothing Then Exit Sub
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        ' Example: with a limit of 10 bytes and six full-width characters (12 bytes), the text is
        ' cut to the first 10 bytes, which is five characters.
        byteCount = sjis.GetByteCount(strText)
        If (byteCount > maxByte) Then
            Dim sjisByte As Byte()
            Dim kirisuteStr As String
            sjisByte = sjis.GetBytes(strText)
            kirisuteStr = sjis.GetString(sjisByte, 0, maxByte)
            ' If the cut text ends in "・", one more byte is dropped and the bytes are decoded
            ' again.
            If (kirisuteStr.EndsWith("・") = True) Then
                kirisuteStr = sjis.GetString(sjisByte, 0, maxByte - 1)
            End If
            txtメモ2.Text = kirisuteStr
            ' Moves the caret to the end of the shortened text.
            txtメモ2.SelectionStart = kirisuteStr.Length
        End If
    End Sub
End Class
