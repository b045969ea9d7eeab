' Runs the F11 execute step of the customer maintenance form and its supporting routines. fnc実行処理
' asks the user to confirm, then loads the customer for company, store, code and history code into
' gobjKmf.mudtKMF(0) to test whether it exists. It then routes to the register, change, delete or
' purge routine for mint処理区分 and reports the result through CntFP. sub画面初期化 clears the screen and
' function keys and derives mint処理区分 from gintIniメンテMode. sub顧客ポイント履歴 writes a point-change
' history row inside one Oracle transaction, and may first move sales to a changed customer code;
' the auto-numbering routines fill the code box with the last stored code plus one.
Option Strict Off
Option Explicit On

Imports clsKMF
Imports clsSKMF
Imports clsCommDB

Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

#Region "変数定義"
#End Region
#Region "サブルーチン"
    'F11    実行処理
    Private Function fnc実行処理() As Boolean

        ' Any path that leaves before a processing routine is called returns False, including a No
        ' answer, because the function result is never set there.
        Dim strMsg As String
        Dim str実行処理 As String = ""
        Dim vbAns As DialogResult
        Dim bln登録 As Boolean
        Dim lngCCD As Long

        Call DebugLog("mint処理区分=" & mint処理区分)
        '確認メッセージ
        If gblnIni実行chk = True Then
            ' Register, change and delete take their confirmation text from FncGET_MSG through
            ' mstrMsg_1, while purge uses a fixed string; any other mode leaves the text empty.
            Select Case mint処理区分
                Case 新規 '登録
                    gobjCommDB.FncGET_MSG(11, 0)
                    str実行処理 = gobjCommDB.mstrMsg_1
                Case 変更 '変更
                    gobjCommDB.FncGET_MSG(12, 0)
                    str実行処理 = gobjCommDB.mstrMsg_1
                Case 削除 '削除
                    gobjCommDB.FncGET_MSG(13, 0)
                    str実行処理 = gobjCommDB.mstrMsg_1
                Case 消去 '消去
                    str実行処理 = "消去を実行しても良いですか"
            End Select
            vbAns = MessageBox.Show(str実行処理, "確認", MessageBoxButtons.YesNo)
            If vbAns = System.Windows.Forms.DialogResult.No Then
                Exit Function
            End If
        End If
        ' Purge always gets this second prompt, even when gblnIni実行chk skips the first one, and it
        ' defaults to No (Button2) so that pressing Enter does not erase the customer.
        If mint処理区分 = 消去 Then
            str実行処理 = "実行を行うとこの顧客は完全に消去され復元できません。" & vbCrLf
            str実行処理 = str実行処理 & "実行してもいいですか" & vbCrLf
            vbAns = MessageBox.Show(str実行処理, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If vbAns = System.Windows.Forms.DialogResult.No Then
                Exit Function
            End If
        End If

        '追加条件設定
        With gobjKmf.mudtKMF(0)
            ' These four fields form the lookup key for fnc顧客_get2; Val turns a blank or
            ' non-numeric code into 0.
            .mintKAISYA = gintIni会社
            .mintTENPO = gintIni処理店舗
            .mlngCCD = Val(txt顧客コード.Text)
            .mlngCD = TabPageMain1.Txt履歴コードText
        End With
        ' True means the customer exists: registering requires False, and every other mode
        ' requires True.
        bln登録 = gobjKmf.fnc顧客_get2()
        '存在チェック
        If mint処理区分 = 新規 Then
            '登録の場合
            If bln登録 = True Then
                gobjCommDB.FncGET_MSG(122, 85)
                strMsg = gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2

                gobjCommDB.FncGET_MSG(41, 0)
                MsgBox(strMsg & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, vbOKOnly, "警告")
                fnc実行処理 = False
            ElseIf gblnIkouKyaku = True Then
                ' For a migrated customer, the screen code is saved and glngIkouKyaku is put in
                ' the box for fnc移行削除処理; the screen code is restored and registration runs only
                ' when that call succeeds, otherwise the result stays False. The assignment from
                ' Text relies on Option Strict Off for the string-to-Long conversion.
                lngCCD = txt顧客コード.Text
                txt顧客コード.Text = Format(glngIkouKyaku, "0")
                If fnc移行削除処理() Then
                    txt顧客コード.Text = Format(lngCCD, "0")
                    fnc実行処理 = fnc新規登録処理()
                End If

            Else
                '本登録処理
                fnc実行処理 = fnc新規登録処理()
            End If
        Else
            If bln登録 = False Then
                gobjCommDB.FncGET_MSG(122, 86)

                strMsg = gobjCommDB.mstrMsg_1 & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                gobjCommDB.FncGET_MSG(42, 0)
                MsgBox(strMsg & vbCrLf & vbCrLf & gobjCommDB.mstrMsg_1, vbOKOnly, "警告")
                fnc実行処理 = False
            Else

                Select Case mint処理区分
                    Case 変更 '変更
                        If gblnIkouKyaku = True Then
                            ' Applies the same migration swap as in registering before the change
                            ' is saved.
                            lngCCD = txt顧客コード.Text
                            txt顧客コード.Text = Format(glngIkouKyaku, "0")
                            If fnc移行削除処理() Then
                                txt顧客コード.Text = Format(lngCCD, "0")
                                fnc実行処理 = fnc変更処理()
                            End If
                        Else
                            fnc実行処理 = fnc変更処理()
                        End If

                    Case 削除 '削除
                        fnc実行処理 = fnc削除処理()

                    Case 消去 '消去
                        fnc実行処理 = Fnc消去処理()
                End Select
            End If
        End If
        ' Both branches load the status text into CntFP and call cntsubFP_Disp(5); purge reuses
        ' message 83 and appends its own suffix instead of mstrMsg_2.
        If fnc実行処理 = True Then
            Select Case mint処理区分
                Case 新規 '登録処理
                    gobjCommDB.FncGET_MSG(122, 81)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                Case 変更 '変更処理
                    gobjCommDB.FncGET_MSG(122, 82)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                Case 削除 '削除処理
                    gobjCommDB.FncGET_MSG(122, 83)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
                Case 消去 '消去
                    gobjCommDB.FncGET_MSG(122, 83)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & "消去しました。"
            End Select
            CntFP.cntsubFP_Disp(5) '戻し処理
        Else
            ' 行処理終了メッセージ
            gobjCommDB.FncGET_MSG(122, 89)
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjKmf.mudtKMF(0).mlngCCD, "#0") & gobjCommDB.mstrMsg_2
            CntFP.cntsubFP_Disp(5) '戻し処理
            Exit Function
        End If
    End Function

    '画面初期化を行う
    Private Sub sub画面初期化()
        ' Mode values follow the inline note: 0 is register, 1 is change and 2 is delete.
        gintMode = 0 '新規登録モード（１：変更モード 2:削除モード)

        'テキストボックス関連
        txt削除日.ReadOnly = True
        txt顧客コード.Text = vbNullString
        txt登録日.Text = vbNullString
        txt最終買上日.Text = vbNullString
        txt削除日.Text = vbNullString

        TabPageMain1.sub画面初期化()
        TabPageInfo1.sub画面初期化()
        TabPageUrikakePoint1.sub画面初期化()
        TabPageFamily1.sub画面初期化()
        TabPageOthers1.sub画面初期化()
        'ファンクション処理書き換え
        Fkey(F終了) = True   '新規登録モード（１F)
        Fkey(F中止) = True   '確定
        Fkey(Fフリー) = True   '戻る
        Fkey(F新規) = True   'クリア
        Fkey(F変更) = True   'クリア
        Fkey(F削除) = True   'クリア
        Fkey(F出力) = True   'クリア
        ' F検索 is relabelled for migrated customers but starts disabled, and the migration state is
        ' cleared so that a previous selection does not carry into the next entry.
        CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
        Fkey(F検索) = False  '履歴グリッド表示
        glngIkouKyaku = 0
        gblnIkouKyaku = False
        Fkey(F実行) = False  '取消

        Fkey(F担当) = True  'スクロール
        Fkey(F設定) = True  '終了

        ' This test reads mint処理区分 before it is refreshed from gintIniメンテMode below, so it
        ' reflects the mode the form already held.
        If gintNewKokyakuCD = 1 And mint処理区分 = 新規 Then '顧客自動採番
            Fkey(F採番) = True  'データセット
        Else
            Fkey(F採番) = False  'データセット
        End If
        Fkey(F郵便) = False


        Fkey(F店舗ＤＭ) = False '削除モード

        'ファンクション処理書き換え。
        Call subFkey_Function()
        '      上の変数にあらかじめ入れてある(前の画面で選択された)処理内容によって
        'データ入力エリアに入る項目を変更する。
        If gintIniメンテMode < 3 Then
            mint処理区分 = gintIniメンテMode
        End If
        If mint処理区分 = 消去 Then
            mint処理区分 = 削除
        End If
        Tab顧客.Enabled = False
        Tab顧客.SelectedIndex = 0
        Call sub処理区分画面設定()
    End Sub
    ''' <summary>
    ''' intOld and intNew are the point balances before and after the edit; all writes share one
    ''' transaction, which is committed only when every attempted step succeeded and rolled back
    ''' otherwise.
    ''' </summary>
    Private Sub sub顧客ポイント履歴(ByVal intOld As Integer, ByVal intNew As Integer)
        Dim blnSaveFlg As Boolean
        Dim intMoniterSEQ As Integer
        Dim intDENP As Integer
        Dim objURTZ As New clsURTZ.ClsURTZ
        Dim trnOracle As Oracle.DataAccess.Client.OracleTransaction

        blnSaveFlg = True

        'SEQNO採番 デリートNO
        gobjCommDB.pfcGetUriitzSEQ_999()
        ' Both sequence numbers are drawn before any check, so they are consumed even when nothing
        ' is written: 999 supplies the slip number and 888 the monitor sequence.
        intDENP = gobjCommDB.mintUritzSEQ_999

        gobjCommDB.pfcGetUritzSEQ_888()
        intMoniterSEQ = gobjCommDB.mintUritzSEQ_888

        With objURTZ
            .mintKaisya = gintIni会社    '2007/11/02
            .mcnnMate = gobjCommDB.mcnnMate
            .mobjcommDB = gobjCommDB
            .mobjKMF.mcnnMate = gobjCommDB.mcnnMate
            .mobjKMF.mobjcommDB = gobjCommDB
            ' The transaction is opened on the form's mcnnMate and handed to objURTZ so that its
            ' writes join it.
            trnOracle = mcnnMate.BeginTransaction   'トランザクション
            .mtrnOracle = trnOracle
            If mint処理区分 = 新規 Or mint処理区分 = 変更 Then
                If gintIkou_Urtz <> 0 Then
                    ' The sales move runs only when gintIkou_Urtz is not 0, an old code was
                    ' recorded, and either the code or the history code changed; its result
                    ' decides whether the point row is written.
                    If lngOldCCD = 0 Then
                        '移行顧客から新ＣＣＤに変更したでない時は以下のロジックを通らない
                    Else
                        '顧客、顧客コードが変更されたかチェック

                        lngNewKyaku = TabPageMain1.Txt履歴コードText
                        lngNewCCD = txt顧客コード.Text
                        If lngNewCCD = lngOldCCD And lngNewKyaku = lngBackKyaku Then
                            '顧客・顧客コードが不変だったら、何もしない。
                        Else

                            blnSaveFlg = objURTZ.Fnc売上顧客変更_Main(lngNewKyaku, lngNewCCD, lngOldCCD)
                        End If

                    End If

                End If
            End If
            '顧客ポイント変更
            '2011/05/31
            If blnSaveFlg Then
                ' Nothing is written when the balance is unchanged, and the transaction still
                ' commits whatever the sales move did.
                If intOld <> intNew Then
                    .mintSysDate = Format(Now, "yyyyMMdd")
                    .mintSysTime = Format(Now, "HHmmss")

                    '2007/10/09 売上合計履歴枝番処理の修正
                    .mintMoniterSEQ = intMoniterSEQ

                    .mintM_udt_Max = 0
                    '2007/10/09 売上合計履歴枝番処理の修正
                    .mintMB_udt_Max = 0

                    .mintT_udt_Max = 1


                    ' A single detail row is used at index 1, matching mintT_udt_Max = 1; ReDim
                    ' creates indices 0 to 1 and clears earlier rows.
                    ReDim .mudtT(1)

                    .mintKaisya = gintIni会社

                    .mlngTANTO = CntHP.mcntHP_NAME(8) '担当者コード

                    With .mudtKey
                        ' The yyyyMMdd and HHmmss strings become numbers, so a time before 10:00
                        ' loses its leading zero; for example, 09:30:05 becomes 93005.
                        .intS_DATE = Format(Now, "yyyyMMdd")
                        .intTENPO = gintIni店舗
                        .intREGNO = gintIni端末
                        ' Kind 28 marks the point-change record in both the key and the detail
                        ' row.
                        .intKUBN = 28
                        .lngKYAKU = TabPageMain1.Txt履歴コードText
                        .lngCCD = txt顧客コード.Text
                        .intDDATE = .intS_DATE
                        .intDENP = intDENP
                    End With
                    With .mudtT(1)
                        .intKYKSO = 0
                        .intUTIME = Format(Now, "HHmmss")
                        .intDKUBN = 28

                        ' For example, a balance that goes from 120 to 150 stores 120, 150 and a
                        ' difference of 30.
                        .DecDATA1 = intOld
                        .DecDATA5 = intNew
                        .DecDATA7 = intNew - intOld
                    End With

                    .mintTNMTNO = gintIni端末
                    'プログラムIDの設定
                    .mstrPGMID = gstrPGMID


                    blnSaveFlg = True

                    ' The insert is built and executed, then the sales total history is written; a
                    ' failure at either step sets blnSaveFlg to False, which leads to rollback.
                    Call .subMakeSQL_Insert_T(1)
                    If .FncSQL_Write_Exec Then
                        If .Fnc売上合計履歴_Write_Syori(1, 1) = False Then
                            blnSaveFlg = False
                        End If
                    Else
                        blnSaveFlg = False
                    End If
                End If
            End If
        End With

        If blnSaveFlg Then
            trnOracle.Commit()
        Else
            trnOracle.Rollback()
        End If
        objURTZ = Nothing

    End Sub
    '2006/10
    '顧客を自動採番する
    Private Sub Sub顧客自動採番()
        ' Only setting 1 numbers automatically; any other value leaves the code box unchanged.
        Select Case gintNewKokyakuCD    '顧客自動採番 この位置で変数を見る理由は登録処理の時のみ採番するから
            Case 1
                Call Sub顧客自動採番_Last()
        End Select
    End Sub
    '2006/10
    '顧客を自動採番する
    Private Sub Sub顧客自動採番_Last()
        Dim lngCCD As Long
        lngCCD = 0

        With gobjKmf
            .mintKaisya = gintIni会社    '2007/11/02
            ' When the last code is read, the next code is last plus one, so 1050 gives 1051, and
            ' focus moves to the code box and then to CntHP; if the read fails, the box is left
            ' untouched.
            If .FncKokyaku_Last_CD Then
                lngCCD = .mlngCCd + 1
                txt顧客コード.Text = Format(lngCCD, "#0")
                txt顧客コード.Focus()
                CntHP.Focus()

            End If
        End With
    End Sub


#End Region
End Class
