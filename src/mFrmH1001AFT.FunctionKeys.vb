' Handles the function-key bar and related events for a customer-master maintenance form. It
' switches the processing mode (free, new, change, delete, erase), opens the output, customer
' search, settings, point conversion and staff picker dialogs, and validates and loads a typed
' customer code. mint処理区分, the Fkey enable array and gobjKmf.mudtKMF are shared across these
' methods. Every mode change goes through sub処理区分画面設定, which ends with subFkey_Function to refresh
' the key bar. A successful load in sub顧客読込_OK locks the code box and then overrides those key
' states for an open record.
Imports NnsTextBox
Imports clsKMF
Imports frmMASTER_GET
Imports FrmKMF_Out
Imports clsCommDB

Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

#Region " ｆファンクションキーボタン処理 "
    ''' <summary>
    ''' Moving focus to CntHP makes the active control lose focus, so its Leave and Validated
    ''' handlers (for example txt顧客コード_Validated) run before the key's action; exit and cancel skip
    ''' this so nothing is validated on the way out.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        ' フォーカス制御
        Select Case e
            Case F終了, F中止
            Case Else
                Me.CntHP.Focus()
        End Select

        ' Pumps the messages queued by the focus change before the chosen action reads any field.
        Application.DoEvents()

        ' ファンクションキー処理
        If e = F終了 Then
            NnsTextBox.NnsTextBox.NnsExitCheckSh = False
            Me.Close()

        ElseIf e = F中止 Then '初期化
            ' The shared flag is lowered while pending messages are pumped and raised again
            ' afterwards, so events handled during DoEvents see it False and later ones see it
            ' True.
            NnsTextBox.NnsTextBox.NnsExitCheckSh = False
            Application.DoEvents()
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True

            sub画面初期化()
            txt顧客コード.Enabled = True
            txt顧客コード.Focus()

        ElseIf e = F担当 Then 'HOME 

            ' Opens the staff picker; a chosen staff member is then checked, with password, by
            ' subTANTO_Get.
            Call subHome_Key_Down(0)

        ElseIf e = Fフリー Then
            ' Each mode key only stores the new mode; colours, labels, key states and focus are
            ' all applied by sub処理区分画面設定.
            mint処理区分 = フリー
            Call sub処理区分画面設定()
        ElseIf e = F新規 Then
            mint処理区分 = 新規
            Call sub処理区分画面設定()
        ElseIf e = F変更 Then
            mint処理区分 = 変更
            Call sub処理区分画面設定()
        ElseIf e = F削除 Then
            mint処理区分 = 削除
            Call sub処理区分画面設定()

        ElseIf e = F出力 Then

            ' Opens the master output dialog modally with the company, store, shared DB object and
            ' the validity flag of gobjKmf; the master number and mode values are passed through
            ' unchanged.
            Dim objフォーム As New FrmKMF_Out.mFrmKMF_Out
            With objフォーム
                .mintInKaisya = gintIni会社
                .mintInTenpo = gintIni店舗
                .CommDB = gobjCommDB
                .mblnIn有効 = gobjKmf.mbln有効
                .mintInMaster = 22
                .mintInMode = 1
                Call .ShowDialog()
            End With
            objフォーム = Nothing

            ' When a record is open the code box is disabled, so focus goes to the next tab-stop
            ' control after it, wrapping round the form.
            If Me.txt顧客コード.Enabled Then
                Me.txt顧客コード.Focus()
            Else
                Me.SelectNextControl(Me.txt顧客コード, True, True, True, True)
            End If

        ElseIf e = F検索 Then 'F11 顧客検索 ==========================

            ' The migration flags are cleared before the dialog opens, so a cancelled search never
            ' leaves an earlier migration source set.
            gblnIkouKyaku = False
            glngIkouKyaku = 0

            Dim objKYAKUSrch As New Frm顧客検索(gobjCommDB)
            With objKYAKUSrch
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Three outcomes follow an OK search. In new mode the chosen customer is
                    ' loaded as a migration source. In change mode with gintIkouSyori = 2 and
                    ' gintMode = 1, the chosen customer overwrites the current one after
                    ' confirmation. Otherwise the code is typed into the box and loaded through
                    ' the normal validation path.
                    If mint処理区分 = 新規 Then
                        gblnIkouKyaku = True
                        glngIkouKyaku = .SelectedCcd

                        ' Replaces the record buffer with a fresh one-element array, so only
                        ' company and code are set as the key when fnc顧客_get2 reads.
                        gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
                        With gobjKmf.mudtKMF(0)
                            .mintKAISYA = gintIni会社
                            .mlngCCD = glngIkouKyaku
                        End With

                        '顧客ﾚｺｰﾄﾞ読込
                        If gobjKmf.fnc顧客_get2() Then
                            lngOldCCD = glngIkouKyaku
                            sub顧客内容表示()

                            ' The point conversion dialog opens only for change types 1 and 2. The
                            ' date update below runs whether or not a new point was returned: 1
                            ' stamps point date, time and last purchase date; 2 stamps only the
                            ' purchase date; 3 stamps only the point date and time; any other
                            ' value stamps nothing.
                            Select Case gintPoint_ChgType
                                Case 1, 2
                                    Dim objP As New FrmH1001AFT_POINT_Chg()
                                    With objP
                                        .mstrpoint_Chg = gstrPoint_Chg
                                        .mintPoint_ChgType = gintPoint_ChgType
                                        .mlngKYAKU = txt顧客コード.Text
                                        .mintOldPoint = TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText
                                        .mdtbPoint = gdtbPoint
                                        .ShowDialog()
                                        If .mblnOutFlag Then
                                            TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = .mintNewPoint
                                        End If

                                        Select Case gintPoint_ChgDate
                                            Case 1
                                                TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text = Format(Now(), "yyyy/MM/dd")
                                                TabPageUrikakePoint1.Txt最終ポイント時間Text = Format(Now(), "HH:mm:ss")
                                                txt最終買上日.Text = Format(Now(), "yyyy/MM/dd")
                                            Case 2
                                                txt最終買上日.Text = Format(Now(), "yyyy/MM/dd")
                                            Case 3
                                                TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text = Format(Now(), "yyyy/MM/dd")
                                                TabPageUrikakePoint1.Txt最終ポイント時間Text = Format(Now(), "HH:mm:ss")
                                        End Select
                                    End With
                                    objP = Nothing
                            End Select
                        End If
                    ElseIf mint処理区分 = 変更 And gintIkouSyori = 2 And gintMode = 1 Then

                        Dim msg As String
                        Dim rtnMsg As DialogResult
                        If gintIkou_Check = 0 Then
                            ' Format with "#" drops leading zeros from the current code, e.g. text
                            ' "00123" shows as "123".
                            msg = "顧客: " + Format(CLng(txt顧客コード.Text), "#") + " " + TabPageMain1.Txt顧客名Text _
                                + "に" + vbNewLine _
                                + "顧客: " + Format(.SelectedCcd, "0") + " を上書きしていいですか。？"

                            ' Button2 (No) is the default, so pressing Enter declines the
                            ' overwrite.
                            rtnMsg = MessageBox.Show(msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        Else
                            ' A non-zero gintIkou_Check skips the confirmation and proceeds as if
                            ' Yes was pressed.
                            rtnMsg = Windows.Forms.DialogResult.Yes
                        End If

                        If rtnMsg = Windows.Forms.DialogResult.Yes Then
                            gblnIkouKyaku = True
                            glngIkouKyaku = .SelectedCcd

                            gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
                            With gobjKmf.mudtKMF(0)
                                .mintKAISYA = gintIni会社
                                .mlngCCD = glngIkouKyaku
                            End With

                            '顧客ﾚｺｰﾄﾞ読込
                            If gobjKmf.fnc顧客_get2() Then
                                lngOldCCD = glngIkouKyaku
                                sub顧客内容表示()
                            End If

                            Me.txt顧客コード.Focus()
                        End If
                    Else
                        ' Focus passes into the code box and then out to CntHP, so the box raises
                        ' Validated and txt顧客コード_Validated loads the chosen customer.
                        Me.txt顧客コード.Text = Format(.SelectedCcd, "0")
                        Me.txt顧客コード.Focus()

                        Me.CntHP.Focus()
                    End If

                End If

                ' After any search, OK or cancelled, F検索 is disabled and the key bar refreshed;
                ' the dialog is disposed because a form shown with ShowDialog is not disposed when
                ' it closes.
                Fkey(F検索) = False
                Call subFkey_Function()
                .Dispose()
            End With

        ElseIf e = F設定 Then 'F17 設定 =================

            Dim objフォーム As New FrmH1001AFT_設定
            With objフォーム
                Call .ShowDialog()
            End With
            objフォーム = Nothing

            ' Redraws the function panel in display mode 1 after the settings dialog closes.
            Call CntFP.cntsubFP_Disp(1)

        ElseIf e = F採番 Then 'F2 顧客自動採番 ====================

            Call Sub顧客自動採番()
            Me.txt顧客コード.Focus()

        ElseIf e = F郵便 Then 'F15 郵便番号新規 =============================
            Call TabPageMain1.Sub郵便番号新規()
            ' The postal-code key is disabled after one use and the bar is refreshed.
            Fkey(F郵便) = False
            Call subFkey_Function()

        ElseIf e = F店舗ＤＭ Then  'F23 顧客店舗DMメンテナンス

            Call TabPageMain1.Sub顧客店舗DMメンテナンス(txt顧客コード.Text)
            Call CntFP.cntsubFP_Disp(1)

        ElseIf e = Fﾎﾟｲﾝﾄ換算 Then 'F22 ポイント変更
            ' Same point conversion flow as after a migration search, but starting from an old
            ' point of 0.
            Select Case gintPoint_ChgType
                Case 1, 2
                    Dim objP As New FrmH1001AFT_POINT_Chg()
                    With objP
                        .mstrpoint_Chg = gstrPoint_Chg
                        .mintPoint_ChgType = gintPoint_ChgType
                        .mlngKYAKU = txt顧客コード.Text
                        .mintOldPoint = 0
                        .mdtbPoint = gdtbPoint
                        .ShowDialog()
                        If .mblnOutFlag Then
                            TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = .mintNewPoint
                        End If

                        Select Case gintPoint_ChgDate
                            Case 1
                                TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text = Format(Now(), "yyyy/MM/dd")
                                TabPageUrikakePoint1.Txt最終ポイント時間Text = Format(Now(), "HH:mm:ss")
                                txt最終買上日.Text = Format(Now(), "yyyy/MM/dd")
                            Case 2
                                txt最終買上日.Text = Format(Now(), "yyyy/MM/dd")
                            Case 3
                                TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text = Format(Now(), "yyyy/MM/dd")
                                TabPageUrikakePoint1.Txt最終ポイント時間Text = Format(Now(), "HH:mm:ss")
                        End Select
                    End With
                    objP = Nothing
            End Select
            Call CntFP.cntsubFP_Disp(1)
        ElseIf e = F消去 Then '# F20 消去処理 ###################################################
            mint処理区分 = 消去
            Call sub処理区分画面設定()

        End If

        ' When NnsErrValueSh is set, only the execute step below is skipped; any action chosen
        ' above has already run.
        If NnsTextBox.NnsTextBox.NnsErrValueSh = True Then Exit Sub

        ' 実行ファンクション =====================================================
        If (e = F実行) Then '処理
            ' Only a successful execute resets the screen; on failure the entered data stays for
            ' correction.
            If Me.fnc実行処理() Then
                sub画面初期化()
                txt顧客コード.Enabled = True
                txt顧客コード.Focus()
            End If
        End If

        e = 0
    End Sub

    ''' <summary>
    ''' Starts by disabling numbering, erase and point keys and making 削除日 read-only, then each mode
    ''' re-enables what it needs. A mode matching no case keeps these defaults and the current
    ''' colours. It always finishes by refreshing the keys and placing focus.
    ''' </summary>
    Private Sub sub処理区分画面設定()
        Fkey(F採番) = False '作成 F2
        Fkey(F消去) = False '消去 F20
        Fkey(Fﾎﾟｲﾝﾄ換算) = False 'ポイント F22

        Me.txt削除日.ReadOnly = True

        Select Case mint処理区分
            Case フリー
                Call fncChangeBackColor(gcolBフリー)
                lbl処理区分.ForeColor = gcolFフリー
                lbl処理区分.Text = gstrフリー処理

                Me.CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True

            Case 新規
                Call fncChangeBackColor(gcolB新規)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF新規
                lbl処理区分.Text = gstr新規処理

                ' Auto-numbering is offered only in new mode and only when gintNewKokyakuCD = 1.
                If gintNewKokyakuCD = 1 Then
                    Fkey(F採番) = True
                End If

                ' In new mode the search key is relabelled 移行顧客 but left disabled.
                Me.CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
                Fkey(F検索) = False

                ' Comparing a String with Nothing treats Nothing as an empty string, so this tests
                ' for a non-blank customer code.
                If Trim(txt顧客コード.Text) <> Nothing Then
                    If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
                        Fkey(Fﾎﾟｲﾝﾄ換算) = True
                    End If
                End If


            Case 変更
                Call fncChangeBackColor(gcolB変更)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF変更
                lbl処理区分.Text = gstr変更処理

                ' 削除日 is editable only in change mode.
                Me.txt削除日.ReadOnly = False

                Me.CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True

                If Trim(txt顧客コード.Text) <> Nothing Then
                    If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
                        Fkey(Fﾎﾟｲﾝﾄ換算) = True
                    End If
                End If

            Case 削除
                Call fncChangeBackColor(gcolB削除)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF削除
                lbl処理区分.Text = gstr削除処理
                Me.CntFP.mcntFPstrB_NAME(F検索) = "顧客検索"
                Fkey(F検索) = True
                ' Erase becomes available from delete mode only when gintKMF_ELASE = 1 and no
                ' customer code has been entered.
                If gintKMF_ELASE = 1 AndAlso Trim(txt顧客コード.Text) = Nothing Then
                    Fkey(F消去) = True
                End If
                Fkey(Fﾎﾟｲﾝﾄ換算) = False
            ' Erase mode uses fixed colours and label text instead of the global ones, disables
            ' search and enables output.
            Case 消去
                Call fncChangeBackColor(Color.LightCoral)
                lbl処理区分.Text = "[ 消去処理 ]"
                lbl処理区分.ForeColor = Color.Red
                Fkey(F検索) = False
                Fkey(F出力) = True

        End Select
        Call subFkey_Function()

        If Me.txt顧客コード.Enabled Then
            Me.txt顧客コード.Focus()
        Else
            Me.SelectNextControl(Me.txt顧客コード, True, True, True, True)
        End If
    End Sub


    ''' <summary>
    ''' Paints the form and every tab page of Tab顧客 in one colour; it always returns True and does
    ''' not change the ByRef argument.
    ''' </summary>
    Private Function fncChangeBackColor(ByRef colColor As System.Drawing.Color) As Boolean
        fncChangeBackColor = True

        Me.BackColor = colColor

        For Each Ctl As System.Windows.Forms.TabPage In Tab顧客.TabPages
            Ctl.BackColor = colColor
        Next
    End Function

#End Region

#Region " 終了処理 "
    ''' <summary>
    ''' Opens the master picker for master 14 with a code range of 0 to 99999999999999 under the
    ''' staff-code label. Both condition flags are cleared first so no earlier input carries over.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer)
        Dim objMAST As New frmMASTER_GET.mfrmMASTER_GET
        With objMAST
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate

            .mblnInCond1_Flag = False
            .mstrInCond1_Name = Nothing
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = Nothing
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInKaisya = gintIni会社

            .mstrInCond1_Name = "担当者コード:"
            .mlngInCond1_From = 0
            .mlngInCond1_To = 99999999999999
            .mintInMaster = 14

            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If

            .ShowDialog()
            If .mblnOutFlag = True Then

                ' "#0" keeps a zero code visible as "0" rather than blank.
                Me.CntHP.mcntHP_NAME(8) = Format(.mlngOutCD, "#0")

                ' Validates the chosen staff member with the password check, then redraws the
                ' header and function panel.
                Call subTANTO_Get(True)
                Call subFkey_Function()
                Call Me.CntHP.mcntHP_Disp()
                Call Me.CntFP.cntsubFP_Disp(1)
            Else
                ' On cancel the header slot is restored to the current staff code, undoing any
                ' edit.
                Me.CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "#0")
                Call subFkey_Function()
            End If
        End With
        objMAST = Nothing
    End Sub

    ''' <summary>
    ''' Drives the lookup from the active control's Tag. Only the 顧客 data kind sets a search
    ''' condition and writes the result back, as the code plus the name from fncGet顧客名.
    ''' </summary>
    Private Sub HomeKeyDown(ByVal item As FormDefineXml.項目)

        Dim objMAST As New frmMASTER_GET.mfrmMASTER_GET
        With objMAST
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate

            .mblnInCond1_Flag = False
            .mstrInCond1_Name = Nothing
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = Nothing
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInKaisya = gintIni会社

            item = Me.ActiveControl.Tag
            Select Case item.mXmlData
                Case FormDefineXml.C_XmlData.顧客

                    .mstrInCond1_Name = "顧客コード:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 99999999999999
            End Select

            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If

            .ShowDialog()
            If .mblnOutFlag = True Then

                Select Case item.mXmlData
                    Case FormDefineXml.C_XmlData.顧客

                        Me.txt顧客コード.Text = Format(.mlngOutCD, "#0")
                        Me.TabPageMain1.Txt顧客名Text = fncGet顧客名(.mlngOutCD)
                        Call Me.CntHP.Focus()

                End Select

            End If
        End With
        objMAST = Nothing
    End Sub

    ''' <summary>
    ''' Reads the staff code from header slot 8 and checks it with gobjTanto. When blnCheck is False
    ''' or no password is set (0), the code is accepted. A wrong password shows message 32, and an
    ''' unknown code shows 担当者未登録; either way the picker reopens, so this recursion repeats until a
    ''' valid choice or a cancel.
    ''' </summary>
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)

        Dim lngTANTO As Long
        Dim blnRTN As Boolean

        ' The header text is converted implicitly to Long.
        lngTANTO = CntHP.mcntHP_NAME(8)

        gobjTanto.mintKAISYA = gintIni会社
        gobjTanto.mlngCD = lngTANTO

        blnRTN = gobjTanto.fncTANTO_Check

        If blnRTN = True Then  '担当者在

            If blnCheck = False Then  ' チェックなし
                Call subTANTO_OK(lngTANTO)

            Else '--------- チェックあり
                If gobjTanto.mintPassWord = 0 Then  'パスワード 未設定
                    Call subTANTO_OK(lngTANTO)

                Else '　------------パスワード　設定あり
                    ' The shared password dialog is reshown and its entered value compared with
                    ' the stored one.
                    gobjPassWord.ShowDialog()
                    If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                        Call subTANTO_OK(lngTANTO)
                    Else '--------------- パスワード不一致
                        Call gobjCommDB.FncGET_MSG(32, 0)
                        MsgBox(gobjCommDB.mstrMsg_1)
                        Call subHome_Key_Down(0)
                    End If
                End If
            End If
        Else
            CntHP.mcntHP_NAME(9) = "担当者未登録"
            Call subHome_Key_Down(0)
        End If
        CntHP.mcntHP_Disp()
    End Sub

    ''' <summary>
    ''' Makes the accepted staff member current: header code and name, the global staff code and
    ''' level, then unlocks point editing.
    ''' </summary>
    Private Sub subTANTO_OK(ByVal lngTANTO As Long)

        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "#0")
        Me.CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        glngIni担当者 = lngTANTO

        gintIni担当Level = gobjTanto.mintLevel

        Call Me.TabPageUrikakePoint1.PointUnlock()
    End Sub

#End Region

#Region "タブコントロールの各TabPageのheaderをカスタムで描写する"

    ''' <summary>
    ''' Owner-draw handler for tab headers. A tab whose state is Selected gets red text on a
    ''' transparent fill; all others get gray on white. The text is centred both ways inside the
    ''' item bounds.
    ''' </summary>
    Public Sub TabCon_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim tabCon As TabControl = DirectCast(sender, TabControl)
        Dim forBr As Brush
        Dim backBr As Brush
        '各TabPageのテキストを取得
        Dim txt As String = tabCon.TabPages(e.Index).Text

        Dim sf As New StringFormat()

        Dim rec As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        Call DebugLog("e.Index=" & e.Index)

        '文字を中央に表示
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If e.State = DrawItemState.Selected Then
            forBr = Brushes.Red
            backBr = Brushes.Transparent
        Else
            forBr = Brushes.Gray
            backBr = Brushes.White
        End If

        e.Graphics.FillRectangle(backBr, e.Bounds)

        e.Graphics.DrawString(txt, e.Font, forBr, rec, sf)
        sf.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Controls whose Tag holds no 項目 are ignored. Items with tab stop 0 are skipped by jumping to
    ''' the next control, except 削除日, which still shows its memo.
    ''' </summary>
    Private Sub subOnEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ctl As Control = sender
        Dim item As FormDefineXml.項目 = ctl.Tag

        If item IsNot Nothing Then
            If item.mintTabStop = 0 Then
                If item.mXmlData = FormDefineXml.C_XmlData.削除日 Then
                    ShowMemo(item.mstrMemo1)
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
            Else
                ShowMemo(item.mstrMemo1)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears any selection so the text is not left highlighted after focus leaves.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim txt As TextBox = sender
        txt.SelectionLength = 0
    End Sub

#Region " TabPage呼び出し "

    ''' <summary>
    ''' Keeps the customer name shown on the other four tab pages in step with the main page.
    ''' </summary>
    Public Sub SetTxt顧客名Text(ByVal txt As String)
        TabPageInfo1.Txt顧客名Text = txt
        TabPageUrikakePoint1.Txt顧客名Text = txt
        TabPageFamily1.Txt顧客名Text = txt
        TabPageOthers1.Txt顧客名Text = txt
    End Sub

    Private Sub TabPageMain1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPageMain1.Load

    End Sub

#End Region

    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        Select Case intI
            Case 1
            Case 2
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
        End Select

    End Sub

    ''' <summary>
    ''' Loads the customer for the typed code. An empty box keeps focus and stops. Val reads leading
    ''' digits, e.g. "123abc" gives 123.
    ''' </summary>
    Private Sub txt顧客コード_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客コード.Validated

        Dim stp_FLG As Boolean
        Dim int処理店舗 As Integer
        Dim lngKyaku As Long
        Dim lngRenno As Long
        Dim strmas As String = ""

        DebugLog()

        If Me.txt顧客コード.Text = Nothing Then
            Me.txt顧客コード.Focus()
            Exit Sub
        End If

        int処理店舗 = gintIni処理店舗
        lngKyaku = Val(txt顧客コード.Text)
        lngRenno = TabPageMain1.Txt履歴コードText


        With gobj顧客JAN

            ' Erase mode turns the label check off, so codes that would fail the label rules can
            ' still be reached for erasing.
            If Me.mint処理区分 = 消去 Then '消去の場合Chk無しとする
                .mblnJAN_Check = False
            Else
                .mblnJAN_Check = True
            End If

            .mlngInJAN = lngKyaku

            .mintKYAKU_Label_CD = gintKYAKU_Lable_CD

            'JANコード妥当性チェック 
            If .Fnc顧客ラベル処理 Then
                ' On success the normalised code from the label check replaces both the box text
                ' and the key used for the read.
                txt顧客コード.Text = Format(.mlngOutJAN, "#0")
                lngKyaku = .mlngOutJAN
            Else
                ' Error codes 1 to 4 map to length, check-digit, not-a-label and numeric messages;
                ' other codes give a blank message. The message stays on the panel because this
                ' path exits before the clear at the end.
                Select Case .mintErr_CD
                    Case 1
                        strmas = "桁数エラーです。"
                    Case 2
                        strmas = "チェックディジットエラーです。"
                    Case 3
                        strmas = "顧客ラベルコードではありません。"
                    Case 4
                        strmas = "数値エラーです。"
                    Case Else
                        strmas = ""
                End Select
                CntFP.mcntFPstrMsg = strmas
                Call Me.CntFP.cntsubFP_Disp(5)
                Call txt顧客コード.SelectAll()
                Call Me.txt顧客コード.Focus()
                Exit Sub

            End If
        End With

        With gobjKmf
            'ポインタクリア
            .mudtKMF = New clsKMF.mclsKMF.Data(0) {}
            .mudtKMF(0).mintKAISYA = gintIni会社
            .mudtKMF(0).mintTENPO = int処理店舗
            .mudtKMF(0).mlngCCD = lngKyaku
            .mudtKMF(0).mlngCD = lngRenno

            '該当レコード読込み
            stp_FLG = .fnc顧客_get2
        End With

        If stp_FLG = True Then '-----------------------------------------------------
            Call sub顧客読込_OK(lngKyaku)

        Else '<----------------------------------------------------
            Call sub顧客読込_NG(lngKyaku)

        End If
        ' After either load outcome the panel message is cleared and slot 5 redrawn.
        strmas = ""
        Me.CntFP.mcntFPstrMsg = strmas
        Call Me.CntFP.cntsubFP_Disp(5)
    End Sub

    ''' <summary>
    ''' Shows the loaded record and saves its history and customer codes. Free mode becomes change
    ''' mode. New mode rejects an existing code, clears the box and returns before any key setup.
    ''' </summary>
    Private Sub sub顧客読込_OK(ByVal lngCCd As Long)
        Me.TabPageMain1.Txt顧客名Text = gobjKmf.mudtKMF(0).mstrNM
        sub顧客内容表示()

        lngBackKyaku = TabPageMain1.Txt履歴コードText
        lngOldCCD = txt顧客コード.Text

        Select Case mint処理区分
            Case フリー '---- フリーの場合---------
                mint処理区分 = 変更 ' 顧客コード該当MODEへ-------変更　
            Case 新規 ' 入力中の場合

                '新規の場合は該当顧客コードは入力できない
                gobjCommDB.FncGET_MSG(122, 85)
                ' The code is formatted with " #0 ", e.g. 42 becomes " 42 ", between the two
                ' message parts.
                MsgBox(gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, " #0 ") & gobjCommDB.mstrMsg_2, , "注意")
                txt顧客コード.Text = Nothing

                txt顧客コード.Focus()

                Exit Sub
            Case 変更 '------------------------------

            Case 削除 '---削除の場合----

            Case 消去 '---消去の場合----

        End Select

        ' Locks the code box so the open record's key cannot change, and moves the user into the
        ' first tab.
        txt顧客コード.Enabled = False
        txt顧客コード.SelectionLength = 0

        Tab顧客.Enabled = True

        Tab顧客.SelectedIndex = 0
        Tab顧客.Focus()

        Call Application.DoEvents()
        ' The mode display is applied first; the explicit key states below then override it for an
        ' open record.
        sub処理区分画面設定()

        Fkey(F終了) = False
        Fkey(F中止) = True
        Fkey(Fフリー) = False
        Fkey(F新規) = False
        Fkey(F変更) = True
        Fkey(F削除) = True
        Fkey(F出力) = True
        Fkey(F検索) = False
        Fkey(F実行) = True
        Fkey(F担当) = False
        Fkey(F設定) = False

        Fkey(F採番) = False

        If gint顧客店舗DM = 1 Then
            Fkey(F店舗ＤＭ) = True 'F23顧客店舗DMメンテ
        End If


        If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
            Fkey(Fﾎﾟｲﾝﾄ換算) = True
        End If

        ' gintMode = 1 marks a loaded record. For example, a free-mode load becomes change mode,
        ' and with gintIkouSyori = 2 the search key is enabled as 移行顧客 for the migration path in
        ' F検索.
        gintMode = 1
        If gintIkouSyori = 2 And mint処理区分 = 変更 Then
            CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
            Fkey(F検索) = True
        End If

        Call subFkey_Function()

        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)
    End Sub

End Class
