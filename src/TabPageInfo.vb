' Lays out, fills and saves one tab page of an edit form: a customer-name text box, seven
' free-selection rows (caption, button, chosen-name label) and sixteen read-only holding-count
' rows. SetFormDefineXml must run first, because it stores each 項目 definition in its control's
' Tag, and the click, enter and key handlers wired in the constructor read those Tags back.
' Assigning udtKMF loads the record's free selections and holding counts through clsKMFSUB and
' hands the free lists to the FreeSelection form, which must already be set. CommitKmfSub later
' pulls those lists back from FreeSelection and writes all seven inside one transaction. Moving
' between tabs goes through the parent form, which must be an mFrmH1001AFT.
Option Explicit On

Public Class TabPageInfo
    ''' <summary>
    ''' Record currently shown; only its mstrNM and mlngCCD are read in this class, both by
    ''' SetDisplay.
    ''' </summary>
    Private _udtKMF As clsKMF.mclsKMF.Data
    ''' <summary>
    ''' Setting this property is what fills the page: the setter stores the record and immediately
    ''' runs SetDisplay, which queries the database and writes into FreeSelection, so FreeSelection
    ''' and gobjCommDB must be ready before the assignment. Reading it just returns the stored
    ''' record.
    ''' </summary>
    Public Property udtKMF() As clsKMF.mclsKMF.Data
        Set(ByVal Value As clsKMF.mclsKMF.Data)
            _udtKMF = Value
            ' Runs on every assignment, even when the same record is assigned again, so each
            ' assignment reloads the free lists and overwrites any unsaved choices held in
            ' FreeSelection.
            SetDisplay()
        End Set
        Get
            Return _udtKMF
        End Get
    End Property
    ''' <summary>
    ''' Shared selection form: SetDisplay and subSetDefault push each free key's list into it,
    ''' btnFree_Click opens it for one key, and CommitKmfSub reads the lists back for saving. The
    ''' page holds no free data of its own, so every method that touches free data needs this set
    ''' first.
    ''' </summary>
    Private _FreeSelection As FrmFreeSelection
    Public Property FreeSelection() As FrmFreeSelection
        Get
            Return _FreeSelection
        End Get
        Set(ByVal Value As FrmFreeSelection)
            _FreeSelection = Value
        End Set
    End Property
    ''' <summary>
    ''' Direct pass-through to the text box, so reading it returns whatever is on screen, including
    ''' edits not yet saved.
    ''' </summary>
    Public Property Txt顧客名Text() As String
        Get
            Return txt顧客名.Text
        End Get
        Set(ByVal Value As String)
            txt顧客名.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Tab page to move to when focus runs off the end of this page (Enter or Tab on the last
    ''' control) or when OnEnter finds nothing enterable; it is handed as it is to the parent form's
    ''' SelectNextTabPage.
    ''' </summary>
    Public nextTabPage As System.Windows.Forms.TabPage

    ''' <summary>保有情報バイト数</summary>
    Private Const C_HOYU_MAX_BYTE As Integer = 13

    ''' <summary>
    ''' True until SetFormDefineXml runs; that method resets it to False and sets it back only when
    ''' at least one item's level reaches either the terminal or the staff threshold. OnEnter reads
    ''' it to decide whether to warn and skip this page.
    ''' </summary>
    Private ExistEnabledControl As Boolean = True

    ''' <summary>
    ''' Wires every direct child control before any layout data exists; positions, captions and tab
    ''' order come later from SetFormDefineXml.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim ctl As Control
        For Each ctl In Me.Controls
            ' Every control starts at TabIndex 9999 with TabStop off, so nothing is reachable by
            ' Tab until SetFormDefineXml assigns a real index and tab stop to the items the user's
            ' level allows; hidden or undefined controls stay out of the tab order.
            ctl.TabIndex = 9999
            ctl.TabStop = False
            ' Exact type comparison: a control whose class derives from NnsTextBox or Button does
            ' not match and gets neither handler. Only Me.Controls is walked, so controls nested
            ' inside a container on the page are not wired at all.
            If GetType(NnsTextBox.NnsTextBox) Is ctl.GetType Then
                AddHandler ctl.Leave, AddressOf subTextBox_Leave
                ' Leave and LostFocus both route to the same handler, so it can run twice on one
                ' focus change; clearing the selection a second time has no further effect.
                AddHandler ctl.LostFocus, AddressOf subTextBox_Leave
            ElseIf GetType(Button) Is ctl.GetType Then
                ' All buttons on the page share one click handler; it tells them apart by the 項目
                ' definition SetFormDefineXml stores in each button's Tag.
                AddHandler ctl.Click, AddressOf btnFree_Click
            End If
            ' Every control, whatever its type, gets the enter handler (tab-stop skip and memo
            ' display) and the preview handler that marks navigation keys as input keys.
            AddHandler ctl.Enter, AddressOf subOnEnter
            AddHandler ctl.PreviewKeyDown, AddressOf MePreviewKeyDown
        Next
    End Sub

    ''' <summary>
    ''' ＫＭＦサブデータ登録処理(確定)
    ''' </summary>
    ''' <param name="lngCCD">Ｃコード</param>
    ''' <param name="deldate">削除日付</param>
    ''' <returns>登録が正常に終了した場合:True 失敗した場合:False</returns>
    ''' <remarks></remarks>
    Public Function CommitKmfSub(ByVal lngCCD As Long, ByVal deldate As Integer) As Boolean
        ' Starts True and is cleared by any failing write; it doubles as the return value and as
        ' the commit-or-rollback switch at the end.
        CommitKmfSub = True

        'ＫＭＦサブテーブルオブジェクトの生成
        Dim objClass As New clsKMFSUB(gobjCommDB)

        'デフォルトトランザクションの開始
        objClass.BeginTransaction()

        ' Reused for each key in turn; each list comes from FreeSelection, so what is saved is
        ' whatever the selection form holds at this moment, not what was loaded by SetDisplay.
        Dim frees As List(Of Integer)

        '自由１データの登録
        frees = FreeSelection.GetKmfSubData(C_Main_自由1)
        ' Each key is written whether or not an earlier one failed: the result is only turned
        ' False, never back, so one failure anywhere decides the whole batch. For example, if 自由3
        ' fails and the other six succeed, the function returns False and the transaction holding
        ' all seven writes is rolled back.
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由1, frees, deldate) Then CommitKmfSub = False

        '自由２データの登録
        frees = FreeSelection.GetKmfSubData(C_Main_自由2)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由2, frees, deldate) Then CommitKmfSub = False

        '自由３データの登録()
        frees = FreeSelection.GetKmfSubData(C_Main_自由3)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由3, frees, deldate) Then CommitKmfSub = False

        '自由４データの登録()
        frees = FreeSelection.GetKmfSubData(C_Main_自由4)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由4, frees, deldate) Then CommitKmfSub = False

        '自由５データの登録()
        frees = FreeSelection.GetKmfSubData(C_Main_自由5)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由5, frees, deldate) Then CommitKmfSub = False

        '自由６データの登録()
        frees = FreeSelection.GetKmfSubData(C_Main_自由6)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由6, frees, deldate) Then CommitKmfSub = False

        '自由７データの登録()
        frees = FreeSelection.GetKmfSubData(C_Main_自由7)
        If Not objClass.CommitFreeData(lngCCD, C_Main_自由7, frees, deldate) Then CommitKmfSub = False

        ' Commit or rollback depends only on the flag; if any call above throws, the method is
        ' left before either of them runs.
        If CommitKmfSub = True Then
            '処理が正常に行われていれば、コミット
            objClass.Commit()
        Else
            'ここにきたら処理が失敗しているのでロールバック
            objClass.Rollback()
        End If
    End Function


    ''' <summary>
    ''' Clears only the name box; free names, holding counts and FreeSelection contents are left as
    ''' they are, unlike subSetDefault.
    ''' </summary>
    Public Sub sub画面初期化()
        txt顧客名.Text = Nothing
    End Sub

    ''' <summary>
    ''' Prepares the page for a new record: the name box gets its configured default, the free rows
    ''' and their FreeSelection lists are emptied and the counts are blanked.
    ''' </summary>
    Public Sub subSetDefault()
        ' Reads the 項目 that SetFormDefineXml stored in the Tag, so this must run after that
        ' method; the box is filled with the definition's trimmed mstrNewSet value rather than
        ' emptied.
        Dim objKomoku As FormDefineXml.項目 = txt顧客名.Tag
        txt顧客名.Text = objKomoku.mstrNewSet.Trim

        ' Clears the seven chosen-name labels; the caption labels lbl自由1 to lbl自由7 keep the layout
        ' text set by SetFormDefineXml.
        lbl自由名1.Text = Nothing
        lbl自由名2.Text = Nothing
        lbl自由名3.Text = Nothing
        lbl自由名4.Text = Nothing
        lbl自由名5.Text = Nothing
        lbl自由名6.Text = Nothing
        lbl自由名7.Text = Nothing
        ' The choices of the customer shown before are dropped too, so a new one starts with none.
        For intMain As Integer = C_Main_自由1 To C_Main_自由7
            ' The text SetKmfSubData returns is ignored here because the labels were already
            ' cleared just above.
            FreeSelection.SetKmfSubData(intMain, New List(Of Integer))
        Next

        ' All sixteen holding counts are blanked, not set to zero, so a new record shows empty
        ' cells until SetDisplay fills them.
        lbl保有数1.Text = Nothing
        lbl保有数2.Text = Nothing
        lbl保有数3.Text = Nothing
        lbl保有数4.Text = Nothing
        lbl保有数5.Text = Nothing
        lbl保有数6.Text = Nothing
        lbl保有数7.Text = Nothing
        lbl保有数8.Text = Nothing
        lbl保有数9.Text = Nothing
        lbl保有数10.Text = Nothing
        lbl保有数11.Text = Nothing
        lbl保有数12.Text = Nothing
        lbl保有数13.Text = Nothing
        lbl保有数14.Text = Nothing
        lbl保有数15.Text = Nothing
        lbl保有数16.Text = Nothing
    End Sub

    ''' <summary>
    ''' タブページ選択時処理
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' Base handling runs first so the normal Enter event is raised before this page may hand
        ' focus onward.
        MyBase.OnEnter(e)
        DebugLog(Nothing)
        '入力可能コントロールなし
        If Not ExistEnabledControl Then
            ' Message 92 is loaded into gobjCommDB.mstrMsg_1 and shown in a modal warning, then
            ' the page is skipped by asking the parent form to select nextTabPage. This happens
            ' only after SetFormDefineXml has run and found no item the current levels allow.
            gobjCommDB.FncGET_MSG(92, 0)
            MsgBox(gobjCommDB.mstrMsg_1, vbOKOnly, "警告")
            CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(nextTabPage)
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------
    ' 機能      : フリークリックイベント
    '----------------------------------------------------------------------------------------------------
    ' 返り値    : なし
    '----------------------------------------------------------------------------------------------------
    ' 機能説明  : フリーが選択された場合、フリー選択画面の表示
    '----------------------------------------------------------------------------------------------------
    ' 備考      :
    '----------------------------------------------------------------------------------------------------
    Private Sub btnFree_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim intKmfSubKey As Integer
        ' The Tag was set to a 項目 by SetFormDefineXml; the sender is either a clicked button or,
        ' from TabPage_KeyDown, the active button when Space is pressed.
        Dim objKomoku As FormDefineXml.項目 = DirectCast(sender, Control).Tag
        Dim lblFree As Label
        Dim strData As String

        ' mXmlDataInfo picks the three things the dialog needs: the KMF sub key, the label that
        ' shows the chosen names, and the caption text of that row passed as the dialog's data.
        ' For example, btnFree3 carries the 自由3 definition, so key C_Main_自由3 is used, lbl自由3's
        ' caption goes in and the answer lands in lbl自由名3.
        Select Case objKomoku.mXmlDataInfo
            Case FormDefineXml.C_XmlDataInfo.自由1
                intKmfSubKey = C_Main_自由1
                lblFree = Me.lbl自由名1
                strData = Me.lbl自由1.Text
            Case FormDefineXml.C_XmlDataInfo.自由2
                intKmfSubKey = C_Main_自由2
                lblFree = Me.lbl自由名2
                strData = Me.lbl自由2.Text
            Case FormDefineXml.C_XmlDataInfo.自由3
                intKmfSubKey = C_Main_自由3
                lblFree = Me.lbl自由名3
                strData = Me.lbl自由3.Text
            Case FormDefineXml.C_XmlDataInfo.自由4
                intKmfSubKey = C_Main_自由4
                lblFree = Me.lbl自由名4
                strData = Me.lbl自由4.Text
            Case FormDefineXml.C_XmlDataInfo.自由5
                intKmfSubKey = C_Main_自由5
                lblFree = Me.lbl自由名5
                strData = Me.lbl自由5.Text
            Case FormDefineXml.C_XmlDataInfo.自由6
                intKmfSubKey = C_Main_自由6
                lblFree = Me.lbl自由名6
                strData = Me.lbl自由6.Text
            Case FormDefineXml.C_XmlDataInfo.自由7
                intKmfSubKey = C_Main_自由7
                lblFree = Me.lbl自由名7
                strData = Me.lbl自由7.Text
            Case Else
                ' A button with any other definition still opens the dialog, with empty data and
                ' intKmfSubKey at its Integer default of 0; the result goes to a new label that is
                ' not on the page, so nothing visible changes.
                lblFree = New Label()
                strData = ""
        End Select
        ' Whatever string ShowDialog4Main returns replaces the label text; the chosen ids
        ' themselves stay inside FreeSelection until CommitKmfSub reads them.
        lblFree.Text = FreeSelection.ShowDialog4Main(intKmfSubKey, strData)

    End Sub

    ''' <summary>
    ''' 画面表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDisplay()
        ' Called from the udtKMF setter; mlngCCD is the key for every query below.
        With udtKMF
            ' Leading and trailing spaces of the stored name are dropped for display, so 'ABC   '
            ' shows as 'ABC'.
            txt顧客名.Text = .mstrNM.Trim

            ' One clsKMFSUB over gobjCommDB serves all seven free reads and sixteen holding reads;
            ' no transaction is opened for reading.
            Dim objClass As New clsKMFSUB(gobjCommDB)
            Dim frees As List(Of Integer)
            '自由１データの取得
            '自由１データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由1)
            ' SetKmfSubData both stores the loaded id list in FreeSelection for this key and
            ' returns the text shown in the label, so the label and a later save start from the
            ' same list. It replaces whatever the previous record left for this key.
            Me.lbl自由名1.Text = FreeSelection.SetKmfSubData(C_Main_自由1, frees)
            Me.lbl自由名1.Tag = False

            '自由２データの取得
            '自由２データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由2)
            Me.lbl自由名2.Text = FreeSelection.SetKmfSubData(C_Main_自由2, frees)
            Me.lbl自由名2.Tag = False

            '自由３データの取得
            '自由３データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由3)
            Me.lbl自由名3.Text = FreeSelection.SetKmfSubData(C_Main_自由3, frees)
            Me.lbl自由名3.Tag = False

            '自由４データの取得
            '自由４データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由4)
            Me.lbl自由名4.Text = FreeSelection.SetKmfSubData(C_Main_自由4, frees)
            Me.lbl自由名4.Tag = False

            '自由５データの取得
            '自由５データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由5)
            Me.lbl自由名5.Text = FreeSelection.SetKmfSubData(C_Main_自由5, frees)
            Me.lbl自由名5.Tag = False

            '自由６データの取得
            '自由６データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由6)
            Me.lbl自由名6.Text = FreeSelection.SetKmfSubData(C_Main_自由6, frees)
            Me.lbl自由名6.Tag = False

            '自由７データの取得
            '自由７データの表示
            frees = objClass.GetFreeData(.mlngCCD, C_Main_自由7)
            Me.lbl自由名7.Text = FreeSelection.SetKmfSubData(C_Main_自由7, frees)
            Me.lbl自由名7.Tag = False

            ' Each GetHoyuInfo result is shown through ToString, one call per C_Sub_保有 key; counts
            ' are filled even for rows SetFormDefineXml has hidden.
            Me.lbl保有数1.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有1).ToString
            Me.lbl保有数2.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有2).ToString
            Me.lbl保有数3.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有3).ToString
            Me.lbl保有数4.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有4).ToString
            Me.lbl保有数5.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有5).ToString
            Me.lbl保有数6.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有6).ToString
            Me.lbl保有数7.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有7).ToString
            Me.lbl保有数8.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有8).ToString
            Me.lbl保有数9.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有9).ToString
            Me.lbl保有数10.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有10).ToString
            Me.lbl保有数11.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有11).ToString
            Me.lbl保有数12.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有12).ToString
            Me.lbl保有数13.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有13).ToString
            Me.lbl保有数14.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有14).ToString
            Me.lbl保有数15.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有15).ToString
            Me.lbl保有数16.Text = objClass.GetHoyuInfo(.mlngCCD, C_Sub_保有16).ToString
        End With
    End Sub

    ''' <summary>
    ''' Key routing for the page, taking the caller's KeyEventArgs; it never marks the event
    ''' handled, so the caller decides what happens to the key afterwards.
    ''' </summary>
    Public Sub TabPage_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        DebugLog("e.KeyCode = " & e.KeyCode.ToString)

        '↑キー及びShift＋Tabの処理
        If e.KeyCode = Windows.Forms.Keys.Up Then
            ' Up moves backward through tab-stop controls, including nested ones, and wraps from
            ' the first to the last, so it never leaves the page.
            SelectNextControl(Me.ActiveControl, False, True, True, True)
            '↓キー
        ElseIf e.KeyCode = Windows.Forms.Keys.Down Then
            ' Down is the forward counterpart and also wraps, unlike Enter and Tab below, which
            ' hand over to the next tab page at the end.
            SelectNextControl(Me.ActiveControl, True, True, True, True)
            'Homeキー
        ElseIf e.KeyCode = Windows.Forms.Keys.Home Then
            ' The active control's Tag is read as a 項目; controls without a definition give Nothing
            ' and are passed over by the check below.
            Dim objKomoku As FormDefineXml.項目 = Me.ActiveControl.Tag
            ' HomeKeyDown is reached only for a defined item whose mintHome is positive.
            If Not objKomoku Is Nothing AndAlso objKomoku.mintHome > 0 Then
                HomeKeyDown(objKomoku)
            End If
            'Enterキー及びTabキーの処理
        ElseIf (e.KeyCode = Windows.Forms.Keys.Enter) Or (e.KeyCode = Windows.Forms.Keys.Tab) Then
            ' Pending window messages are processed first, so anything they change, such as
            ' NnsErrValueSh, is seen by the check below.
            Application.DoEvents()
            ' While NnsTextBox reports an error value, Enter and Tab do nothing and focus stays
            ' where it is.
            If Not NnsTextBox.NnsTextBox.NnsErrValueSh Then
                Dim blnNext As Boolean
                ' wrap is False here, so at the last tab-stop control SelectNextControl returns
                ' False instead of jumping back to the first.
                blnNext = SelectNextControl(Me.ActiveControl, True, True, True, False)
                ' Running off the end hands control to the parent form to open nextTabPage; for
                ' example, Enter on btnFree7 when it has the highest TabIndex on the page moves to
                ' the next tab.
                If Not blnNext Then
                    '次タブへ移動
                    CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(nextTabPage)
                End If
            End If
        ElseIf e.KeyCode = Keys.Space Then
            ' Exact type checks again: Space toggles a plain CheckBox or opens the free dialog for
            ' a plain Button, and does nothing for other controls.
            If Me.ActiveControl.GetType = GetType(CheckBox) Then
                CType(Me.ActiveControl, CheckBox).Checked = Not CType(Me.ActiveControl, CheckBox).Checked
            End If
            If Me.ActiveControl.GetType = GetType(Button) Then
                ' Passing the active button as sender lets btnFree_Click read its Tag exactly as
                ' on a mouse click; e is Nothing and is not read there.
                btnFree_Click(Me.ActiveControl, Nothing)
            End If
        End If
    End Sub

    Private Sub HomeKeyDown(ByVal item As FormDefineXml.項目)
    End Sub

    ''' <summary>
    ''' Applies the form definition list: for each recognised item the matching controls are first
    ''' hidden and disabled, the 項目 is stored in the Tag, and only then shown, placed and enabled if
    ''' the item's level allows. Must run before subSetDefault, btnFree_Click or the key handlers
    ''' read those Tags. An item type appearing twice is applied twice, and the later one wins.
    ''' </summary>
    Public Sub SetFormDefineXml(ByVal itemlist As List(Of FormDefineXml.項目))

        ' Reset before the loop so a second call reflects only the new list; an empty list leaves
        ' it False, and OnEnter will then warn and skip the page.
        ExistEnabledControl = False

        Dim item As FormDefineXml.項目
        For Each item In itemlist
            ' An item counts as enterable when its level reaches either the terminal level or the
            ' staff level; this check runs for every item, including types the Select below does
            ' not handle.
            If item.mintLevel >= gintIni端末Level Or item.mintLevel >= gintIni担当Level Then
                '入力有り
                ExistEnabledControl = True
            End If
            ' Items are matched by mXmlDataInfo; an item of any other type changes no control.
            Select Case item.mXmlDataInfo
                Case FormDefineXml.C_XmlDataInfo.顧客名
                    Dim objKomoku As FormDefineXml.項目 = item
                    ' Hide and lock first, so an item whose level is too low ends up invisible,
                    ' disabled and read-only even if the designer showed it.
                    Me.lbl顧客名.Visible = False

                    txt顧客名.Visible = False
                    txt顧客名.Enabled = False
                    ' Only Visible and Enabled are restored below; ReadOnly stays True whatever
                    ' the level.
                    txt顧客名.ReadOnly = True

                    With Me.txt顧客名
                        ' The Tag is stored before the level test so subSetDefault and subOnEnter
                        ' still find the definition when the box is hidden.
                        .Tag = item
                    End With

                    ' A level of 0 or below keeps the item hidden whatever the thresholds;
                    ' otherwise it is shown when mintLevel is at least either threshold. For
                    ' example, mintLevel 3 with gintIni端末Level 5 and gintIni担当Level 2 shows the
                    ' item, since 3 >= 2.
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl顧客名.Visible = True

                            txt顧客名.Visible = True

                            ' The definition supplies the caption, the row (mintLine as Top for
                            ' both controls) and the columns (mintPos1 for the caption, mintPos2
                            ' for the box).
                            Me.lbl顧客名.Text = objKomoku.mstrName
                            Me.lbl顧客名.Top = objKomoku.mintLine
                            txt顧客名.Top = objKomoku.mintLine

                            Me.lbl顧客名.Left = objKomoku.mintPos1
                            txt顧客名.Left = objKomoku.mintPos2

                            txt顧客名.TabIndex = objKomoku.mintIndex
                            ' Any non-zero mintTabStop makes the box a tab stop; with 0 it can
                            ' still be entered by mouse, and subOnEnter then pushes focus onward.
                            txt顧客名.TabStop = (objKomoku.mintTabStop <> 0)
                            txt顧客名.Enabled = True

                        End If
                    End If
                    objKomoku = Nothing

                ' Each of the seven free rows repeats the same pattern with its own caption label,
                ' button and chosen-name label; the definition goes on the button because that is
                ' the control btnFree_Click and subOnEnter read.
                Case FormDefineXml.C_XmlDataInfo.自由1
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由1.Visible = False
                    Me.lbl自由名1.Visible = False
                    Me.btnFree1.Visible = False
                    Me.btnFree1.Enabled = False
                    '設定情報を格納
                    With Me.btnFree1
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl自由1.Visible = True
                            Me.lbl自由名1.Visible = True
                            Me.btnFree1.Visible = True
                            ' With the flag at 1 the caption comes from fncGetSName for this key,
                            ' trimmed and followed by '*:', so a name of 'Area ' becomes 'Area*:'.
                            ' Otherwise the definition's own trimmed mstrName is used unchanged.
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由1.Text = String.Format("{0}*:", fncGetSName(C_Main_自由1, 0).Trim)
                            Else
                                Me.lbl自由1.Text = objKomoku.mstrName.Trim
                            End If
                            ' All three controls share the row mintLine; mintPos1, mintPos2 and
                            ' mintPos3 give the Left of the caption, the button and the
                            ' chosen-name label.
                            Me.lbl自由1.Top = objKomoku.mintLine
                            Me.btnFree1.Top = objKomoku.mintLine
                            Me.lbl自由名1.Top = objKomoku.mintLine
                            Me.lbl自由1.Left = objKomoku.mintPos1
                            Me.btnFree1.Left = objKomoku.mintPos2
                            Me.lbl自由名1.Left = objKomoku.mintPos3
                            Me.btnFree1.TabIndex = objKomoku.mintIndex
                            Me.btnFree1.TabStop = (objKomoku.mintTabStop <> 0)
                            ' Only the button becomes enabled; the two labels are display-only and
                            ' take no focus.
                            Me.btnFree1.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing

                ' Same layout as 自由1, for key C_Main_自由2 and the second row's controls.
                Case FormDefineXml.C_XmlDataInfo.自由2
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由2.Visible = False
                    Me.lbl自由名2.Visible = False
                    Me.btnFree2.Visible = False
                    Me.btnFree2.Enabled = False
                    With Me.btnFree2
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl自由2.Visible = True
                            Me.lbl自由名2.Visible = True
                            Me.btnFree2.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由2.Text = String.Format("{0}*:", fncGetSName(C_Main_自由2, 0).Trim)
                            Else
                                Me.lbl自由2.Text = objKomoku.mstrName.Trim
                            End If
                            Me.lbl自由2.Top = objKomoku.mintLine
                            Me.btnFree2.Top = objKomoku.mintLine
                            Me.lbl自由名2.Top = objKomoku.mintLine
                            Me.lbl自由2.Left = objKomoku.mintPos1
                            Me.btnFree2.Left = objKomoku.mintPos2
                            Me.lbl自由名2.Left = objKomoku.mintPos3
                            Me.btnFree2.TabIndex = objKomoku.mintIndex
                            Me.btnFree2.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree2.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing


                Case FormDefineXml.C_XmlDataInfo.自由3
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由3.Visible = False
                    Me.btnFree3.Visible = False
                    Me.lbl自由名3.Visible = False
                    Me.btnFree3.Enabled = False
                    With Me.btnFree3
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl自由3.Visible = True
                            Me.btnFree3.Visible = True
                            Me.lbl自由名3.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由3.Text = String.Format("{0}*:", fncGetSName(C_Main_自由3, 0).Trim)
                            Else
                                Me.lbl自由3.Text = objKomoku.mstrName.Trim
                            End If

                            Me.lbl自由3.Top = objKomoku.mintLine
                            Me.btnFree3.Top = objKomoku.mintLine
                            Me.lbl自由名3.Top = objKomoku.mintLine
                            Me.lbl自由3.Left = objKomoku.mintPos1
                            Me.btnFree3.Left = objKomoku.mintPos2
                            Me.lbl自由名3.Left = objKomoku.mintPos3
                            Me.btnFree3.TabIndex = objKomoku.mintIndex
                            Me.btnFree3.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree3.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.自由4
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由4.Visible = False
                    Me.btnFree4.Visible = False
                    Me.lbl自由名4.Visible = False
                    Me.btnFree4.Enabled = False
                    With Me.btnFree4
                        .Tag = item
                    End With

                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then

                            Me.lbl自由4.Visible = True
                            Me.btnFree4.Visible = True
                            Me.lbl自由名4.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由4.Text = String.Format("{0}*:", fncGetSName(C_Main_自由4, 0).Trim)
                            Else
                                Me.lbl自由4.Text = objKomoku.mstrName.Trim
                            End If

                            Me.lbl自由4.Top = objKomoku.mintLine
                            Me.btnFree4.Top = objKomoku.mintLine
                            Me.lbl自由名4.Top = objKomoku.mintLine
                            Me.lbl自由4.Left = objKomoku.mintPos1
                            Me.btnFree4.Left = objKomoku.mintPos2
                            Me.lbl自由名4.Left = objKomoku.mintPos3
                            Me.btnFree4.TabIndex = objKomoku.mintIndex
                            Me.btnFree4.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree4.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.自由5
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由5.Visible = False
                    Me.btnFree5.Visible = False
                    Me.lbl自由名5.Visible = False
                    Me.btnFree5.Enabled = False
                    With Me.btnFree5
                        .Tag = item
                    End With

                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then

                            Me.lbl自由5.Visible = True
                            Me.btnFree5.Visible = True
                            Me.lbl自由名5.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由5.Text = String.Format("{0}*:", fncGetSName(C_Main_自由5, 0).Trim)
                            Else
                                Me.lbl自由5.Text = objKomoku.mstrName.Trim
                            End If

                            Me.lbl自由5.Top = objKomoku.mintLine
                            Me.btnFree5.Top = objKomoku.mintLine
                            Me.lbl自由名5.Top = objKomoku.mintLine
                            Me.lbl自由5.Left = objKomoku.mintPos1
                            Me.btnFree5.Left = objKomoku.mintPos2
                            Me.lbl自由名5.Left = objKomoku.mintPos3
                            Me.btnFree5.TabIndex = objKomoku.mintIndex
                            Me.btnFree5.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree5.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.自由6
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由6.Visible = False

                    Me.btnFree6.Visible = False
                    Me.lbl自由名6.Visible = False
                    Me.btnFree6.Enabled = False
                    With Me.btnFree6
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then

                            Me.lbl自由6.Visible = True

                            Me.btnFree6.Visible = True
                            Me.lbl自由名6.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由6.Text = String.Format("{0}*:", fncGetSName(C_Main_自由6, 0).Trim)
                            Else
                                Me.lbl自由6.Text = objKomoku.mstrName.Trim
                            End If


                            Me.lbl自由6.Top = objKomoku.mintLine
                            Me.btnFree6.Top = objKomoku.mintLine
                            Me.lbl自由名6.Top = objKomoku.mintLine
                            Me.lbl自由6.Left = objKomoku.mintPos1
                            Me.btnFree6.Left = objKomoku.mintPos2
                            Me.lbl自由名6.Left = objKomoku.mintPos3
                            Me.btnFree6.TabIndex = objKomoku.mintIndex
                            Me.btnFree6.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree6.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.自由7
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl自由7.Visible = False
                    Me.btnFree7.Visible = False
                    Me.lbl自由名7.Visible = False
                    Me.btnFree7.Enabled = False
                    With Me.btnFree7
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl自由7.Visible = True
                            Me.btnFree7.Visible = True
                            Me.lbl自由名7.Visible = True
                            If gintUseSname4KyakuKubnFlag = 1 Then
                                Me.lbl自由7.Text = String.Format("{0}*:", fncGetSName(C_Main_自由7, 0).Trim)
                            Else
                                Me.lbl自由7.Text = objKomoku.mstrName.Trim
                            End If

                            Me.lbl自由7.Top = objKomoku.mintLine
                            Me.btnFree7.Top = objKomoku.mintLine
                            Me.lbl自由名7.Top = objKomoku.mintLine
                            Me.lbl自由7.Left = objKomoku.mintPos1
                            Me.btnFree7.Left = objKomoku.mintPos2
                            Me.lbl自由名7.Left = objKomoku.mintPos3
                            Me.btnFree7.TabIndex = objKomoku.mintIndex
                            Me.btnFree7.TabStop = (objKomoku.mintTabStop <> 0)
                            Me.btnFree7.Enabled = True
                        End If
                    End If
                    objKomoku = Nothing

                ' Holding rows are labels only: no TabIndex, TabStop or Enabled is set, and the
                ' definition is kept on the count label. 保有1 also controls the section heading
                ' lbl保有情報.
                Case FormDefineXml.C_XmlDataInfo.保有1
                    Dim objKomoku As FormDefineXml.項目 = item
                    ' The heading is hidden with row 1 and shown only when row 1 is shown, so its
                    ' visibility follows 保有1's level alone.
                    Me.lbl保有情報.Visible = False
                    Me.lbl保有1.Visible = False
                    Me.lbl保有数1.Visible = False
                    With Me.lbl保有数1
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有情報.Visible = True
                            Me.lbl保有1.Visible = True
                            Me.lbl保有数1.Visible = True
                            ' Caption text comes from fncGetSName for C_Main_保有 and this row's
                            ' C_Sub_保有 key, trimmed, passed through Fncバイトカット with C_HOYU_MAX_BYTE
                            ' (13) and followed by ' :'.
                            Me.lbl保有1.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有1).Trim, C_HOYU_MAX_BYTE))

                            ' The heading sits 30 above row 1 (mintLine 200 puts it at 170) and
                            ' takes lbl顧客名.Left as it stands at this moment, so if the 顧客名 item
                            ' comes later in the list, the heading keeps the name label's earlier
                            ' position.
                            Me.lbl保有情報.Top = objKomoku.mintLine - 30
                            Me.lbl保有情報.Left = lbl顧客名.Left
                            Me.lbl保有1.Top = objKomoku.mintLine
                            Me.lbl保有数1.Top = objKomoku.mintLine
                            Me.lbl保有1.Left = objKomoku.mintPos1
                            Me.lbl保有数1.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                ' Rows 2 to 16 repeat 保有1 without the heading, each with its own C_Sub_保有 key in
                ' the caption lookup.
                Case FormDefineXml.C_XmlDataInfo.保有2
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有2.Visible = False
                    Me.lbl保有数2.Visible = False
                    With Me.lbl保有数2
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有2.Visible = True
                            Me.lbl保有数2.Visible = True
                            Me.lbl保有2.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有2).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有2.Top = objKomoku.mintLine
                            Me.lbl保有数2.Top = objKomoku.mintLine
                            Me.lbl保有2.Left = objKomoku.mintPos1
                            Me.lbl保有数2.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.保有3
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有3.Visible = False
                    Me.lbl保有数3.Visible = False
                    With Me.lbl保有数3
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有3.Visible = True
                            Me.lbl保有数3.Visible = True
                            Me.lbl保有3.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有3).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有3.Top = objKomoku.mintLine
                            Me.lbl保有数3.Top = objKomoku.mintLine
                            Me.lbl保有3.Left = objKomoku.mintPos1
                            Me.lbl保有数3.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing


                Case FormDefineXml.C_XmlDataInfo.保有4
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有4.Visible = False
                    Me.lbl保有数4.Visible = False

                    With Me.lbl保有数4
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有4.Visible = True
                            Me.lbl保有数4.Visible = True
                            Me.lbl保有4.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有4).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有4.Top = objKomoku.mintLine
                            Me.lbl保有数4.Top = objKomoku.mintLine
                            Me.lbl保有4.Left = objKomoku.mintPos1
                            Me.lbl保有数4.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.保有5
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有5.Visible = False
                    Me.lbl保有数5.Visible = False
                    With Me.lbl保有数5
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有5.Visible = True
                            Me.lbl保有数5.Visible = True
                            Me.lbl保有5.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有5).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有5.Top = objKomoku.mintLine
                            Me.lbl保有数5.Top = objKomoku.mintLine
                            Me.lbl保有5.Left = objKomoku.mintPos1
                            Me.lbl保有数5.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有6
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有6.Visible = False
                    Me.lbl保有数6.Visible = False
                    With Me.lbl保有数6
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有6.Visible = True
                            Me.lbl保有数6.Visible = True
                            Me.lbl保有6.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有6).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有6.Top = objKomoku.mintLine
                            Me.lbl保有数6.Top = objKomoku.mintLine
                            Me.lbl保有6.Left = objKomoku.mintPos1
                            Me.lbl保有数6.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.保有7
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有7.Visible = False
                    Me.lbl保有数7.Visible = False
                    With Me.lbl保有数7
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有7.Visible = True
                            Me.lbl保有数7.Visible = True
                            Me.lbl保有7.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有7).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有7.Top = objKomoku.mintLine
                            Me.lbl保有数7.Top = objKomoku.mintLine
                            Me.lbl保有7.Left = objKomoku.mintPos1
                            Me.lbl保有数7.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.保有8
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有8.Visible = False
                    Me.lbl保有数8.Visible = False
                    With Me.lbl保有数8
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有8.Visible = True
                            Me.lbl保有数8.Visible = True
                            Me.lbl保有8.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有8).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有8.Top = objKomoku.mintLine
                            Me.lbl保有数8.Top = objKomoku.mintLine
                            Me.lbl保有8.Left = objKomoku.mintPos1
                            Me.lbl保有数8.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有9
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有9.Visible = False
                    Me.lbl保有数9.Visible = False
                    With Me.lbl保有数9
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有9.Visible = True
                            Me.lbl保有数9.Visible = True
                            Me.lbl保有9.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有9).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有9.Top = objKomoku.mintLine
                            Me.lbl保有数9.Top = objKomoku.mintLine
                            Me.lbl保有9.Left = objKomoku.mintPos1
                            Me.lbl保有数9.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有10
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有10.Visible = False
                    Me.lbl保有数10.Visible = False
                    With Me.lbl保有数10
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有10.Visible = True
                            Me.lbl保有数10.Visible = True
                            Me.lbl保有10.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有10).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有10.Top = objKomoku.mintLine
                            Me.lbl保有数10.Top = objKomoku.mintLine
                            Me.lbl保有10.Left = objKomoku.mintPos1
                            Me.lbl保有数10.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有11
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有11.Visible = False
                    Me.lbl保有数11.Visible = False
                    With Me.lbl保有数11
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有11.Visible = True
                            Me.lbl保有数11.Visible = True
                            Me.lbl保有11.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有11).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有11.Top = objKomoku.mintLine
                            Me.lbl保有数11.Top = objKomoku.mintLine
                            Me.lbl保有11.Left = objKomoku.mintPos1
                            Me.lbl保有数11.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有12
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有12.Visible = False
                    Me.lbl保有数12.Visible = False
                    With Me.lbl保有数12
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有12.Visible = True
                            Me.lbl保有数12.Visible = True
                            Me.lbl保有12.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有12).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有12.Top = objKomoku.mintLine
                            Me.lbl保有数12.Top = objKomoku.mintLine
                            Me.lbl保有12.Left = objKomoku.mintPos1
                            Me.lbl保有数12.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

                Case FormDefineXml.C_XmlDataInfo.保有13
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有13.Visible = False
                    Me.lbl保有数13.Visible = False
                    With Me.lbl保有数13
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有13.Visible = True
                            Me.lbl保有数13.Visible = True
                            Me.lbl保有13.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有13).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有13.Top = objKomoku.mintLine
                            Me.lbl保有数13.Top = objKomoku.mintLine
                            Me.lbl保有13.Left = objKomoku.mintPos1
                            Me.lbl保有数13.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有14
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有14.Visible = False
                    Me.lbl保有数14.Visible = False
                    With Me.lbl保有数14
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有14.Visible = True
                            Me.lbl保有数14.Visible = True
                            Me.lbl保有14.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有14).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有14.Top = objKomoku.mintLine
                            Me.lbl保有数14.Top = objKomoku.mintLine
                            Me.lbl保有14.Left = objKomoku.mintPos1
                            Me.lbl保有数14.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有15
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有15.Visible = False
                    Me.lbl保有数15.Visible = False
                    With Me.lbl保有数15
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有15.Visible = True
                            Me.lbl保有数15.Visible = True
                            Me.lbl保有15.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有15).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有15.Top = objKomoku.mintLine
                            Me.lbl保有数15.Top = objKomoku.mintLine
                            Me.lbl保有15.Left = objKomoku.mintPos1
                            Me.lbl保有数15.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing
                Case FormDefineXml.C_XmlDataInfo.保有16
                    Dim objKomoku As FormDefineXml.項目 = item
                    Me.lbl保有16.Visible = False
                    Me.lbl保有数16.Visible = False
                    With Me.lbl保有数16
                        .Tag = item
                    End With
                    If objKomoku.mintLevel > 0 Then
                        '端末レベル≦項目レベルの時、項目を表示可能とする。
                        If objKomoku.mintLevel >= gintIni端末Level Or objKomoku.mintLevel >= gintIni担当Level Then
                            Me.lbl保有16.Visible = True
                            Me.lbl保有数16.Visible = True
                            Me.lbl保有16.Text = String.Format("{0} :", Fncバイトカット(fncGetSName(C_Main_保有, C_Sub_保有16).Trim, C_HOYU_MAX_BYTE))
                            Me.lbl保有16.Top = objKomoku.mintLine
                            Me.lbl保有数16.Top = objKomoku.mintLine
                            Me.lbl保有16.Left = objKomoku.mintPos1
                            Me.lbl保有数16.Left = objKomoku.mintPos2
                        End If
                    End If
                    objKomoku = Nothing

            End Select
        Next

    End Sub

    ''' <summary>
    ''' コントロールフォーカスイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub subOnEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs for every control's Enter event; only controls whose Tag holds a 項目 are acted on.
        Dim objControlWk As Control = sender
        Dim objKomoku As FormDefineXml.項目 = objControlWk.Tag

        If Not objKomoku Is Nothing Then

            ' A definition with mintTabStop 0 is passed over: focus moves on to the next tab-stop
            ' control, wrapping at the end, so clicking such a control does not keep focus there.
            If objKomoku.mintTabStop = 0 Then
                SelectNextControl(Me.ActiveControl, True, True, True, True)
            Else
                ' Otherwise the parent form shows the item's mstrMemo1 text, which is one reason
                ' the parent must be an mFrmH1001AFT.
                CType(Me.ParentForm, mFrmH1001AFT).ShowMemo(objKomoku.mstrMemo1)
            End If
        End If

    End Sub
    '----------------------------------------------------------------------------------------------------
    ' 機能      : テキストボックス離脱イベント
    '----------------------------------------------------------------------------------------------------
    ' 返り値    : なし
    '----------------------------------------------------------------------------------------------------
    ' 機能説明  : テキストボックスの選択状態を解除する
    '----------------------------------------------------------------------------------------------------
    ' 備考      :
    '----------------------------------------------------------------------------------------------------
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        DebugLog("sender=" & DirectCast(sender, NnsTextBox.NnsTextBox).Name)
        ' Setting the selection length to 0 removes the highlight without moving the caret, so a
        ' box that has been left does not show its text still selected.
        DirectCast(sender, NnsTextBox.NnsTextBox).SelectionLength = 0
    End Sub
    ''' <summary>
    ''' Attached to every direct child control's PreviewKeyDown by the constructor.
    ''' </summary>
    Private Sub MePreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Select Case e.KeyCode
            Case Keys.Tab, Keys.Enter, _
                Keys.Left, Keys.Up, Keys.Right, Keys.Down
                ' Marking these keys as input keys makes WinForms deliver them to the control's
                ' KeyDown instead of using them for its own dialog navigation, so Tab, Enter and
                ' the arrows reach the page's key routing.
                e.IsInputKey = True
        End Select
    End Sub

End Class
