' Sets up and drives the customer master maintenance form. When the form is first shown, it fills
' the header panel and both layers of the function-key panel, loads the screen layout definition
' and hands each tab page its own section. It then asks for a staff number before focusing the
' customer code. SetFormDefineXml places the fields that sit directly on the form: it shows or
' hides each one by access level and stores its definition item in the control's Tag. KeyDown
' later reads those Tags, sends function keys to the key panel and sends other keys to the active
' tab page, while Shift switches the key panel to its second layer until KeyUp switches it back.
Imports clsCommDB
Imports cntHaedPanel
Imports cntFkeyPanel
Imports NnsTextBox
Imports H1001AFT.ModH1001AFT_Main
Imports cls共通処理.HaveDbCommon
Imports cls共通処理.cls共通処理
Imports H1001AFT.mFrmH1001AFT_CntCreate


Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

#Region " 変数定義 "

#End Region

#Region " フォームイベント "

    ''' <summary>
    ''' Runs once, on first display, and the order of steps matters. The key flags must be set
    ''' before they are copied into Fkey, and the definition must be loaded before the tab pages
    ''' receive their sections. The screen is initialised before the staff prompt and before focus
    ''' is set.
    ''' </summary>
    Private Sub FrmH1001AFT_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' A startup failure flagged elsewhere closes the form before any panel or definition setup
        ' happens.
        If gbln強制終了 Then
            Me.Close()
            Exit Sub
        End If
        gstrVER = "Ver " & Me.ProductVersion
        'ヘッダー
        Me.CntHP.mcntHP_Init()
        Me.CntFP.mcntFP_Init()

        Me.CntHP.mcntHP_NAME(0) = "顧客マスター メンテナンス"
        Me.CntHP.mcntHP_NAME(1) = gstrPGMID
        Me.CntHP.mcntHP_NAME(2) = gstrVER
        Me.CntHP.mcntHP_NAME(3) = "店舗番号:"
        Me.CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
        Me.CntHP.mcntHP_NAME(5) = "端末番号:"
        Me.CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
        Me.CntHP.mcntHP_NAME(7) = "担当者:"
        Me.CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")
        Me.CntHP.mcntHP_Disp()

        ' Slots 1 to 12 form the normal key layer and slots 13 to 24 the Shift layer, so slot n+12
        ' is Shift+Fn. That is why slot 13 is labelled F1, slot 17 F5 and slot 23 F11. A False
        ' flag marks a key as not enabled at start.
        Me.CntFP.mcntFPintF_FUNC(0) = True
        'F1キーセット
        Me.CntFP.mcntFPintF_FUNC(1) = True
        Me.CntFP.mcntFPstrL_NAME(1) = "F" & 1
        Me.CntFP.mcntFPstrB_NAME(1) = "終了"
        Me.CntFP.mcntFPcolBColor(1) = Color.LightCoral
        Me.CntFP.mcntFPcolFColor(1) = Color.Black
        'F3キーセット
        Me.CntFP.mcntFPintF_FUNC(3) = False
        Me.CntFP.mcntFPstrL_NAME(3) = "F" & 3
        Me.CntFP.mcntFPstrB_NAME(3) = "中止"
        Me.CntFP.mcntFPcolBColor(3) = Color.LightPink
        Me.CntFP.mcntFPcolFColor(3) = Color.Red
        'F5キーセット
        Me.CntFP.mcntFPintF_FUNC(5) = True
        Me.CntFP.mcntFPstrL_NAME(5) = "F" & 5
        Me.CntFP.mcntFPstrB_NAME(5) = "フリー"
        Me.CntFP.mcntFPcolBColor(5) = gcolBフリー
        Me.CntFP.mcntFPcolFColor(5) = gcolFフリー
        'F6キーセット
        Me.CntFP.mcntFPintF_FUNC(6) = True
        Me.CntFP.mcntFPstrL_NAME(6) = "F" & 6
        Me.CntFP.mcntFPstrB_NAME(6) = "新規"
        Me.CntFP.mcntFPcolBColor(6) = gcolB新規
        Me.CntFP.mcntFPcolFColor(6) = gcolF新規
        'F7キーセット
        Me.CntFP.mcntFPintF_FUNC(7) = True
        Me.CntFP.mcntFPstrL_NAME(7) = "F" & 7
        Me.CntFP.mcntFPstrB_NAME(7) = "変更"
        Me.CntFP.mcntFPcolBColor(7) = gcolB変更
        Me.CntFP.mcntFPcolFColor(7) = gcolF変更
        'F8キーセット
        Me.CntFP.mcntFPintF_FUNC(8) = True
        Me.CntFP.mcntFPstrL_NAME(8) = "F" & 8
        Me.CntFP.mcntFPstrB_NAME(8) = "削除"
        Me.CntFP.mcntFPcolBColor(8) = gcolB削除
        Me.CntFP.mcntFPcolFColor(8) = gcolF削除
        'F9キーセット
        Me.CntFP.mcntFPintF_FUNC(9) = True
        Me.CntFP.mcntFPstrL_NAME(9) = "F" & 9
        Me.CntFP.mcntFPstrB_NAME(9) = "出力"
        Me.CntFP.mcntFPcolBColor(9) = gcolB印字
        Me.CntFP.mcntFPcolFColor(9) = gcolF印字
        'F11キーセット
        Me.CntFP.mcntFPintF_FUNC(11) = False
        Me.CntFP.mcntFPstrL_NAME(11) = "F" & 11
        Me.CntFP.mcntFPstrB_NAME(11) = "顧客検索"
        Me.CntFP.mcntFPcolBColor(11) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(11) = Color.Black
        'F12キーセット
        Me.CntFP.mcntFPintF_FUNC(12) = False
        Me.CntFP.mcntFPstrL_NAME(12) = "F" & 12
        Me.CntFP.mcntFPstrB_NAME(12) = "実行"
        Me.CntFP.mcntFPcolBColor(12) = Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(12) = Color.DarkGreen
        'F13キーセット
        Me.CntFP.mcntFPintF_FUNC(13) = True
        Me.CntFP.mcntFPstrL_NAME(13) = "F" & 1
        Me.CntFP.mcntFPstrB_NAME(13) = "担当者"
        Me.CntFP.mcntFPcolBColor(13) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(13) = Color.Black
        'F17キーセット
        Me.CntFP.mcntFPintF_FUNC(17) = True
        Me.CntFP.mcntFPstrL_NAME(17) = "F" & 5
        Me.CntFP.mcntFPstrB_NAME(17) = "設定"
        Me.CntFP.mcntFPcolBColor(17) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(17) = Color.Black

        'カスタマイズ用
        'F2キーセット
        Me.CntFP.mcntFPintF_FUNC(2) = False
        Me.CntFP.mcntFPstrL_NAME(2) = "F" & 2
        Me.CntFP.mcntFPstrB_NAME(2) = "自動採番"
        Me.CntFP.mcntFPcolBColor(2) = Color.White
        Me.CntFP.mcntFPcolFColor(2) = Color.DarkViolet
        'F3キーセット
        Me.CntFP.mcntFPintF_FUNC(15) = False
        Me.CntFP.mcntFPstrL_NAME(15) = "F" & 3
        Me.CntFP.mcntFPstrB_NAME(15) = "郵便登録"
        Me.CntFP.mcntFPcolBColor(15) = gcolB削除
        Me.CntFP.mcntFPcolFColor(15) = gcolF削除
        'F11キーセット
        Me.CntFP.mcntFPintF_FUNC(23) = False
        Me.CntFP.mcntFPstrL_NAME(23) = "F" & 11
        Me.CntFP.mcntFPstrB_NAME(23) = "店舗ＤＭ"
        Me.CntFP.mcntFPcolBColor(23) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(23) = Color.Black
        'F10キーセット
        Me.CntFP.mcntFPintF_FUNC(22) = False
        Me.CntFP.mcntFPstrL_NAME(22) = "F" & 10
        Me.CntFP.mcntFPstrB_NAME(22) = "P換算"
        Me.CntFP.mcntFPcolBColor(22) = gcolB印字
        Me.CntFP.mcntFPcolFColor(22) = Color.Red
        'F8キーセット
        Me.CntFP.mcntFPintF_FUNC(20) = False
        Me.CntFP.mcntFPstrL_NAME(20) = "F" & 8
        Me.CntFP.mcntFPstrB_NAME(20) = "消去"
        Me.CntFP.mcntFPcolBColor(20) = Color.LightCoral
        Me.CntFP.mcntFPcolFColor(20) = Color.Red


        ' Snapshot of the startup enabled flags for all 24 slots; subFkey_Function restores them
        ' later.
        Dim i As Integer
        For i = 1 To 24
            Fkey(i) = Me.CntFP.mcntFPintF_FUNC(i)
        Next

        ' Draws layer 1, the unshifted keys.
        Me.CntFP.cntsubFP_Disp(1)

        'XML情報
        mFormDefineXml = New FormDefineXml(gobjCommDB)
        ' SetFormDefineXml needs mFormDefineXml created first. Each tab page then gets its own
        ' section and the page to move to next, forming a cycle: Main, Info, UrikakePoint, Family,
        ' Others and back to Main.
        SetFormDefineXml()
        TabPageMain1.SetFormDefineXml(mFormDefineXml.udtDataMain)
        TabPageMain1.nextTabPage = tabInfo
        TabPageInfo1.SetFormDefineXml(mFormDefineXml.udtDataInfo)
        TabPageInfo1.nextTabPage = tabUrikakePoint
        TabPageUrikakePoint1.SetFormDefineXml(mFormDefineXml.udtDataUrikakePoint)
        TabPageUrikakePoint1.nextTabPage = tabFamily
        TabPageFamily1.SetFormDefineXml(mFormDefineXml.udtDataFamily)
        TabPageFamily1.nextTabPage = tabOthers
        TabPageOthers1.SetFormDefineXml(mFormDefineXml.udtDataOthers)
        TabPageOthers1.nextTabPage = tabMain


        ' Puts the form in the フリー processing mode, the mode the F5 key is labelled with, before
        ' sub画面初期化 resets the screen.
        Me.mint処理区分 = フリー
        sub画面初期化()

        ''開始
        Call subTANTO_Get(False)
        ''担当者入力時
        Me.CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")
        ' The staff prompt repeats for as long as header slot 8 does not read as a positive
        ' number. The form therefore does not reach customer entry with staff 0.
        Do While CLng(Me.CntHP.mcntHP_NAME(8)) <= 0
            Call subTANTO_Get(False)
        Loop
        ''一行見出し
        Me.CntHP.mcntHP_Disp()


        txt顧客コード.Focus()

        ' Shared switch on NnsTextBox, turned on only after the screen has been initialised and
        ' focused.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = True

        lbl処理区分.BringToFront()


        Dim ctl As Control

        ' Only point change type 2 calls SubPoint_Chg_get; any other value skips it.
        Select Case gintPoint_ChgType
            Case 2
                SubPoint_Chg_get()
        End Select
        ' Every control placed directly on the form is taken out of the normal tab order (TabIndex
        ' 9999, TabStop False). Movement is then driven by the Up, Down, Return and Tab handling
        ' in KeyDown. The type test is exact, so only controls whose type is NnsTextBox itself,
        ' not a subclass, get the Leave handler. Every direct child gets the Enter handler.
        For Each ctl In Me.Controls
            ctl.TabIndex = 9999
            ctl.TabStop = False
            If ctl.GetType Is GetType(NnsTextBox.NnsTextBox) Then
                AddHandler ctl.Leave, AddressOf subTextBox_Leave
            End If
            AddHandler ctl.Enter, AddressOf subOnEnter
        Next

        '顧客用　中止はTabStop false
        CntFP.CausesValidation = False
        ' The key panel itself does not trigger validation, but its buttons do, so clicking a key
        ' validates the field being left. F1 (終了) and F3 (中止) are then exempted, so the user can
        ' quit or cancel even while the current field holds an invalid value.
        Dim ctlor As Control
        For Each ctlor In CntFP.Controls
            If ctlor.GetType Is GetType(System.Windows.Forms.Button) Then
                ctlor.CausesValidation = True
            End If
        Next

        CntFP.btn01.CausesValidation = False
        CntFP.btn03.CausesValidation = False
    End Sub

    ''' <summary>
    ''' Applies the layout definition to the four fields on the form outside the tab pages. Each
    ''' field follows the same pattern: hide and disable it, clear its gobjKmf.mbln有効 slot and store
    ''' its definition item in Tag for KeyDown. Then, if the level rule allows, it is shown with the
    ''' defined label, position, tab index and tab stop, and its slot is set back to True. Slot 1
    ''' (company) is set True with no condition.
    ''' </summary>
    Private Sub SetFormDefineXml()
        Dim objItem As FormDefineXml.項目

        objItem = mFormDefineXml.dt会社
        gobjKmf.mbln有効(1) = True

        objItem = Nothing
        objItem = mFormDefineXml.dt顧客

        lbl顧客コード.Visible = False
        txt顧客コード.Visible = False
        gobjKmf.mbln有効(3) = False
        txt顧客コード.Enabled = False
        txt顧客コード.Tag = mFormDefineXml.dt顧客
        If objItem.mintLevel > 0 Then
            ' Level 0 always hides the item. Otherwise it shows when its level reaches either the
            ' terminal level or the staff level. For example, with level 3, terminal level 5 and
            ' staff level 2, it shows because 3 >= 2.
            If objItem.mintLevel >= gintIni端末Level Or objItem.mintLevel >= gintIni担当Level Then
                ' When the customer code is shown, slot 2 is cleared and slot 3 set. Its label
                ' sits on the same line as the box, unlike the date fields below.
                gobjKmf.mbln有効(2) = False
                lbl顧客コード.Visible = True
                txt顧客コード.Visible = True
                lbl顧客コード.Text = objItem.mstrName
                lbl顧客コード.Top = objItem.mintLine
                txt顧客コード.Top = objItem.mintLine
                lbl顧客コード.Left = objItem.mintPos1
                txt顧客コード.Left = objItem.mintPos2
                txt顧客コード.TabIndex = objItem.mintIndex
                txt顧客コード.TabStop = objItem.mintTabStop
                gobjKmf.mbln有効(3) = True
                txt顧客コード.Enabled = True
            End If
        End If

        objItem = Nothing
        objItem = mFormDefineXml.dt登録日


        lbl登録日.Visible = False
        txt登録日.Visible = False
        gobjKmf.mbln有効(60) = False
        txt登録日.Enabled = False
        txt登録日.Tag = mFormDefineXml.dt登録日
        If objItem.mintLevel > 0 Then
            If objItem.mintLevel >= gintIni端末Level Or objItem.mintLevel >= gintIni担当Level Then
                lbl登録日.Visible = True
                txt登録日.Visible = True
                lbl登録日.Text = objItem.mstrName.Trim
                ' The label goes 22 pixels above its box; with mintLine 100 the label's Top is 78
                ' and the box's Top is 100.
                lbl登録日.Top = objItem.mintLine - 22
                txt登録日.Top = objItem.mintLine
                lbl登録日.Left = objItem.mintPos1
                txt登録日.Left = objItem.mintPos2
                txt登録日.TabIndex = objItem.mintIndex
                txt登録日.TabStop = objItem.mintTabStop
                gobjKmf.mbln有効(60) = True
                txt登録日.Enabled = True
            End If
        End If

        objItem = Nothing
        objItem = mFormDefineXml.dt最終買上日


        lbl最終買上日.Visible = False
        txt最終買上日.Visible = False
        gobjKmf.mbln有効(48) = False
        txt最終買上日.Enabled = False
        txt最終買上日.Tag = mFormDefineXml.dt最終買上日
        If objItem.mintLevel > 0 Then
            If objItem.mintLevel >= gintIni端末Level Or objItem.mintLevel >= gintIni担当Level Then
                lbl最終買上日.Visible = True
                txt最終買上日.Visible = True
                lbl最終買上日.Text = objItem.mstrName.Trim
                lbl最終買上日.Top = objItem.mintLine - 22
                txt最終買上日.Top = objItem.mintLine
                lbl最終買上日.Left = objItem.mintPos1
                txt最終買上日.Left = objItem.mintPos2
                txt最終買上日.TabIndex = objItem.mintIndex
                txt最終買上日.TabStop = objItem.mintTabStop
                gobjKmf.mbln有効(48) = True
                txt最終買上日.Enabled = True
            End If
        End If

        objItem = Nothing
        objItem = mFormDefineXml.dt削除日


        lbl削除日.Visible = False
        txt削除日.Visible = False
        gobjKmf.mbln有効(53) = False
        txt削除日.Enabled = False
        txt削除日.Tag = mFormDefineXml.dt削除日
        If objItem.mintLevel > 0 Then
            If objItem.mintLevel >= gintIni端末Level Or objItem.mintLevel >= gintIni担当Level Then
                lbl削除日.Visible = True
                txt削除日.Visible = True
                lbl削除日.Text = objItem.mstrName.Trim
                lbl削除日.Top = objItem.mintLine - 22
                txt削除日.Top = objItem.mintLine
                lbl削除日.Left = objItem.mintPos1
                txt削除日.Left = objItem.mintPos2
                txt削除日.TabIndex = objItem.mintIndex
                txt削除日.TabStop = objItem.mintTabStop
                gobjKmf.mbln有効(53) = True
                txt削除日.Enabled = True
            End If
        End If

        objItem = Nothing

    End Sub

    ''' <summary>
    ''' Restores every key slot to the flags captured in Fkey at startup and redraws the normal
    ''' layer, undoing any changes made through FkeyRefresh.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim i As Integer
        For i = 1 To 24
            Me.CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next
        Me.CntFP.cntsubFP_Disp(1)
    End Sub

    ''' <summary>
    ''' Changes one slot's enabled flag and redraws layer 1, even when intFkey lies in the Shift
    ''' range 13 to 24.
    ''' </summary>
    Public Sub FkeyRefresh(ByVal intFkey As Integer, ByVal bln As Boolean)
        Me.CntFP.mcntFPintF_FUNC(intFkey) = bln
        Me.CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub FrmH1001AFT_KeyDown(eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' While Shift is held the panel shows layer 2; FrmH1001AFT_KeyUp switches back to layer 1.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.ShiftKey Then
            Me.CntFP.cntsubFP_Disp(2)
        ElseIf eventArgs.KeyCode >= System.Windows.Forms.Keys.F1 And eventArgs.KeyCode <= System.Windows.Forms.Keys.F24 Then
            ' Keys.F1 has the value 112, so subtracting 111 gives the key number 1 to 24; F5 (116)
            ' becomes 5. The cases are empty, so every function key goes straight to
            ' cntFkey_Down_Chk with that number.
            Select Case eventArgs.KeyCode - 111 'F1～F12の決定時のキー操作
                Case 1
                Case 2
                Case 3
                Case 4
                Case 5
                Case 6
                Case 7
            End Select
            Me.CntFP.cntFkey_Down_Chk(eventArgs.KeyCode - 111)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.PageUp Then
            txt顧客コード.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.PageDown Then
            ' Moves backwards from the customer code with wrapping, which lands on the last
            ' control in the tab order.
            Call Me.SelectNextControl(txt顧客コード, False, True, True, True)
        Else
            ' The tab-page user controls are checked first. When one of them is the active
            ' control, every remaining key, Home, Up and Down included, goes to that page instead
            ' of the branches below.
            Dim typeOfActiveControl As Type = Me.ActiveControl.GetType

            ' 表示されているタブでのキー処理は、
            ' 各TabPage上でKeyDownイベント発生
            If typeOfActiveControl Is GetType(TabPageMain) Then

                Me.TabPageMain1.TabPage_KeyDown(eventArgs)

            ElseIf typeOfActiveControl Is GetType(TabPageInfo) Then

                Me.TabPageInfo1.TabPage_KeyDown(eventArgs)

            ElseIf typeOfActiveControl Is GetType(TabPageUrikakePoint) Then

                Me.TabPageUrikakePoint1.TabPage_KeyDown(eventArgs)

            ElseIf typeOfActiveControl Is GetType(TabPageFamily) Then

                Me.TabPageFamily1.TabPage_KeyDown(eventArgs)

            ElseIf typeOfActiveControl Is GetType(TabPageOthers) Then

                Me.TabPageOthers1.TabPage_KeyDown(eventArgs)

            ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Home Then
                ' Home on the customer code field acts as the search key. On other fields it runs
                ' HomeKeyDown only when the item defines a positive mintHome. A field without a
                ' Tag does nothing.
                Dim item As FormDefineXml.項目 = DirectCast(Me.ActiveControl.Tag, FormDefineXml.項目)

                If Not item Is Nothing _
                    AndAlso item.mXmlData = FormDefineXml.C_XmlData.顧客 Then

                    Call Me.CntFP_cntFkey_Down(F検索)

                ElseIf Not item Is Nothing _
                    AndAlso item.mintHome > 0 Then

                    Call HomeKeyDown(item)

                End If
            ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
                '前のコントロールへ
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Down Then
                '次のコントロールへ
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Return Or eventArgs.KeyCode = System.Windows.Forms.Keys.Tab Then
                ' Return and Tab are marked handled whatever the field. On the customer code,
                ' DoEvents lets pending Leave processing run first, so NnsErrValue reflects the
                ' check of the entered code. Focus moves to the header panel only when that check
                ' passed.
                If Not Me.ActiveControl.Tag Is Nothing Then
                    Dim item As FormDefineXml.項目 = DirectCast(Me.ActiveControl.Tag, FormDefineXml.項目)

                    If item.mXmlData = FormDefineXml.C_XmlData.顧客 Then
                        Application.DoEvents()
                        If Not Me.txt顧客コード.NnsErrValue Then
                            Me.CntHP.Focus()
                        End If
                    End If
                End If
                eventArgs.Handled = True
            End If
        End If
    End Sub


    Public Sub SelectNextTabPage(page As TabPage)
        ' 離れる項目はそのページの中で次の項目へ移してチェックする（Mono の TabControl はチェックせずにページを替える）
        Dim pnl As ContainerControl = CType(Tab顧客.SelectedTab.Controls(0), ContainerControl)
        ' If the check of the field being left sets NnsErrValueSh, the page is not changed and the
        ' user stays on the field in error. When focus is not on the current page, the switch
        ' happens directly.
        If pnl.ContainsFocus Then
            pnl.SelectNextControl(pnl.ActiveControl, True, True, True, True)
            If NnsTextBox.NnsTextBox.NnsErrValueSh Then Exit Sub
        End If
        Tab顧客.SelectTab(page)
    End Sub

    Public Sub ShowMemo(txt As String)
        lblMemo1.Text = txt
    End Sub


    Private Sub FrmH1001AFT_KeyUp(eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing Shift returns the panel to the normal key layer. Every key-up is marked
        ' handled, not only Shift.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.ShiftKey Then
            Me.CntFP.cntsubFP_Disp(1)
        End If
        eventArgs.Handled = True    'freestyle書式対策
    End Sub

#End Region


End Class
