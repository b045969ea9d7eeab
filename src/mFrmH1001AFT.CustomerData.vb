' Saves a customer master record and its related rows from the form's tab pages, and readies the
' screen when a customer code lookup fails or succeeds. All routines share one working record,
' gobjKmf.mudtKMF(0), along with form-wide globals. The tab pages fill this record through
' SetGobjKmf before it is written, and they read it back through their udtKMF property after a
' load. Each save routine writes the main record first, then the Info and Family sub rows or the
' KMFSUB rows, then a point history entry, and ends with fncSKMF更新処理, which copies the final
' record into the SKMF table. Every step returns a Boolean, and the routine stops at the first
' False.
Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

#Region " 獲得したデータを設定するサブルーチン群 "
    ''---------------------------------------------------------------------------------------
    '' <メソッド> sub顧客読込_NG : 顧客コードテキストボックスをNGモード設定
    ''
    '' <解 説> 顧客コードをNGとして設定する
    ''
    '' <引 数> 
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴
    ''      日 付   Ver                内  容
    ''
    ''---------------------------------------------------------------------------------------
    Private Sub sub顧客読込_NG(ByVal lngCCd As Long)
        ' A lookup with no matching record is accepted only in free mode, which switches to
        ' new-entry mode, or in new-entry mode itself. Every other mode rejects the code.
        Select Case mint処理区分
            Case フリー
                mint処理区分 = 新規
            Case 新規
            Case Else
                gobjCommDB.FncGET_MSG(122, 86)
                ' Format with " #0 " pads the code with a space on each side, so 123 is shown as "
                ' 123 " between the two message halves.
                MsgBox(gobjCommDB.mstrMsg_1 & Format(lngCCd, " #0 ") & gobjCommDB.mstrMsg_2, , "注意")
                ' The code box is cleared and refocused so that the user can type another code. No
                ' defaults are loaded and no keys are changed.
                txt顧客コード.Text = vbNullString
                txt顧客コード.Focus()
                Exit Sub
        End Select

        subSetDefault()

        ' The code is locked from here on, so the record keeps the code that was checked.
        txt顧客コード.Enabled = False
        txt顧客コード.SelectionLength = 0
        Tab顧客.Enabled = True

        Tab顧客.SelectedIndex = 0
        Tab顧客.Focus()

        sub処理区分画面設定()
        ' Fkeyセット
        Fkey(F終了) = False
        Fkey(F中止) = True
        Fkey(Fフリー) = False
        Fkey(F新規) = False
        Fkey(F変更) = False
        Fkey(F削除) = False
        Fkey(F出力) = False
        ' When migration processing is switched on, the search key is relabelled and enabled so
        ' that a migration customer can be picked for this new record.
        If gintIkouSyori <> 0 Then
            Me.CntFP.mcntFPstrB_NAME(F検索) = "移行顧客"
            Fkey(F検索) = True
        End If
        Fkey(F実行) = True
        Fkey(F担当) = False
        Fkey(F設定) = False
        Fkey(F採番) = False
        If gint顧客店舗DM = 1 Then
            Fkey(F店舗ＤＭ) = True
        End If
        ' Point conversion is offered only for change types 1 and 2.
        If gintPoint_ChgType = 1 Or gintPoint_ChgType = 2 Then
            Fkey(Fﾎﾟｲﾝﾄ換算) = True
        End If
        ' The Fkey flags above have no effect until subFkey_Function applies them to the function
        ' key panel.
        subFkey_Function()
        ' ガイダンス
        Me.CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)
    End Sub

    ''---------------------------------------------------------------------------------------
    '' <メソッド> sub顧客内容表示 :顧客情報取得後の表示処理
    ''
    '' <解 説> 引き渡された構造体を内容を表示する。
    ''
    '' <引 数> 
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴

    ''---------------------------------------------------------------------------------------
    Private Sub sub顧客内容表示()
        With gobjKmf.mudtKMF(0)
            ' Dates are stored as eight-digit integers. The "0000/00/00" format inserts the
            ' slashes, so 12345678 is shown as "1234/56/78".
            txt登録日.Text = Format(.mintSETDATE, "0000/00/00")
            If gblnIkouKyaku Then
                ' For a migration card, setting 1 always takes the record's date. Setting 2 keeps
                ' the later of the date in the box and the record's date. Any other setting leaves
                ' the box as it was.
                Select Case gintIkouUDate
                    Case 1
                        txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")
                    Case 2
                        ' The box text with its slashes removed is compared as an integer, so
                        ' "1234/56/78" becomes 12345678.
                        If CInt(Replace(txt最終買上日.Text, "/", "")) < .mintUDATE Then
                            txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")
                        End If
                End Select
            Else
                txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")
            End If
            txt削除日.Text = Format(.mintDELDATE, "0000/00/00")

            ' These are the loaded record's points before any edit. fnc移行削除処理 logs them as the old
            ' value when the points are zeroed.
            gintPoint_IKOU = .mintPOINT
            ' This is the value the tab showed until now. The point tab replaces it below with the
            ' record's own points, except for a migration card; change and delete log it as the old points.
            gintPoint_Old = TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText
        End With

        ' Each of the five tab pages receives the same loaded record, which fills its own
        ' controls.
        Me.TabPageMain1.udtKMF = gobjKmf.mudtKMF(0)
        Me.TabPageInfo1.udtKMF = gobjKmf.mudtKMF(0)
        Me.TabPageUrikakePoint1.udtKMF = gobjKmf.mudtKMF(0)
        Me.TabPageFamily1.udtKMF = gobjKmf.mudtKMF(0)
        Me.TabPageOthers1.udtKMF = gobjKmf.mudtKMF(0)
    End Sub

    ''---------------------------------------------------------------------------------------
    '' <メソッド> subSetDefault :入力値初期化
    ''
    '' <解 説> デフォルト値を各テキスト、ラベル、コンボボックスに設定する処理
    ''
    '' <引 数> 
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴

    ''---------------------------------------------------------------------------------------
    Private Sub subSetDefault()

        ' A new record gets the system date as its registration date. Every tab page then resets
        ' its own controls.
        txt登録日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")

        Me.TabPageMain1.subSetDefault()
        Me.TabPageInfo1.subSetDefault()
        Me.TabPageUrikakePoint1.subSetDefault()
        Me.TabPageFamily1.subSetDefault()
        Me.TabPageOthers1.subSetDefault()

    End Sub
    Private Sub SubPoint_Chg_get()

        ' Rebuilds gdtbPoint as a table keyed on the integer column SUB, with an integer VALUE1,
        ' and both columns default to 0.
        gdtbPoint.Clear()
        Dim xcol(0) As System.Data.DataColumn

        xcol(0) = gdtbPoint.Columns.Add("SUB", GetType(System.Int32))
        gdtbPoint.Columns("SUB").DefaultValue = 0
        ' SUB is the primary key, so each SUB value can appear in only one row of the table.
        gdtbPoint.PrimaryKey = xcol

        gdtbPoint.Columns.Add("VALUE1", GetType(System.Int32))
        gdtbPoint.Columns("VALUE1").DefaultValue = 0

        gdtbPoint.Clear()

        ' Fills the table with the SYAIN_KBN sub-values for the current company.
        With gobjSname
            .mintKaisya = gintIni会社
            .FncSubValue1_Get(gdtbPoint, SYAIN_KBN)
        End With

    End Sub
#End Region

#Region " クラスの処理の得作成，処理制御を行う群 "
    ''---------------------------------------------------------------------------------------
    '' <メソッド> fnc新規登録処理 :新規登録処理
    ''
    '' <解 説> 新規のデータを登録する
    ''
    '' <引 数>      
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴
    ''      日 付   Ver                内  容
    ''   2012/10/22 1.00.00C      メール情報追加
    ''
    ''---------------------------------------------------------------------------------------
    Private Function fnc新規登録処理() As Boolean

        '' 顧客データクラスクリア処理 (フラグのデフォルトセット)
        gobjKmf.sub顧客_Clear_All()

        ' After the full clear, the record starts from the clear routine's defaults, and only the
        ' fields set below and the tab page fields replace them.
        gobjKmf.mlngTANTO = glngIni担当者

        With gobjKmf.mudtKMF(0)
            '' 必須項目セット
            .mintKAISYA = gintIni会社                       '' 会社コード
            ' The code box text is converted to the record's Long by implicit conversion.
            .mlngCCD = txt顧客コード.Text                   '       CCD
            ' Removing the slashes turns "1234/56/78" into "12345678", which then converts
            ' implicitly to the integer field.
            .mintUDATE = Replace(txt最終買上日.Text.Trim(), "/", "") '     最終買上年月日
            .mintDELDATE = Replace(txt削除日.Text.Trim(), "/", "")   '     削除年月日
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID
            .mintDELDATE = 0                                '     削除年月日 
            '' 画面より任意にセットされた項目セット
            Me.TabPageMain1.SetGobjKmf()
            Me.TabPageUrikakePoint1.SetGobjKmf()
            Me.TabPageOthers1.SetGobjKmf()

        End With

        '' 顧客情報
        fnc新規登録処理 = gobjKmf.fnc顧客_新規()
        If fnc新規登録処理 = False Then Exit Function

        ' Sub rows are saved under the code in the box, and the deletion date is passed as the box
        ' text with its slashes removed.
        fnc新規登録処理 = Me.TabPageInfo1.CommitKmfSub(Val(txt顧客コード.Text), Replace(txt削除日.Text.Trim(), "/", ""))
        If fnc新規登録処理 = False Then Exit Function

        '家族情報(重複はここでは考慮に入れないため、必要に応じ分離すること)
        fnc新規登録処理 = Me.TabPageFamily1.CommitKmfSub(Val(txt顧客コード.Text), Replace(txt削除日.Text.Trim(), "/", ""))
        If fnc新規登録処理 = False Then Exit Function

        ' A new customer has no earlier balance, so the point history is logged from 0 to the
        ' points now in the record.
        Call sub顧客ポイント履歴(0, gobjKmf.mudtKMF(0).mintPOINT)


        ' The SKMF copy is written last, so it mirrors the record exactly as it was saved.
        Return fncSKMF更新処理()

    End Function

    ''---------------------------------------------------------------------------------------
    '' <メソッド> fnc変更処理 :変更時の画面データ登録処理
    ''
    '' <解 説> 変更(訂正）する
    ''
    '' <引 数>      
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴
    ''      日 付   Ver                内  容
    ''   2012/10/22 1.00.00C      メール情報追加
    ''
    ''---------------------------------------------------------------------------------------
    Private Function fnc変更処理() As Boolean

        '' 画面項目数に変更がある場合には注意！！
        With gobjKmf.mudtKMF(0)
            '' 必須項目セット
            .mintKAISYA = gintIni会社                       '       会社コード
            ' On change, the store is set to the current processing store.
            .mintTENPO = gintIni処理店舗

            '' Add Start 2011/12/12 キーNo.1686
            '' 最終買上末項目は“0000年00月00日”をセットする場合、“0”変換してください。END無い場合、エラーになります。
            If txt最終買上日.Text = "0000/00/00" Then
                .mintUDATE = 0
            Else
                .mintUDATE = Format(CDate(txt最終買上日.Text), "yyyyMMdd") '     最終買上年月日
            End If
            '' Add End 2011/12/12
            .mlngCCD = Val(txt顧客コード.Text)              '       CCD
            ' The value assigned here is the box text with its slashes removed, so "0000/00/00"
            ' also yields 0 at this point.
            .mintUDATE = Replace(txt最終買上日.Text.Trim(), "/", "") '     最終買上年月日
            .mintDELDATE = Replace(txt削除日.Text.Trim(), "/", "") '     削除年月日
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

            '----------------------------
            ' 画面より任意にセットされた項目セット
            Me.TabPageMain1.SetGobjKmf()
            Me.TabPageUrikakePoint1.SetGobjKmf()
            Me.TabPageOthers1.SetGobjKmf()
        End With

        ' The main record is updated before the sub rows. A failure here leaves the sub rows and
        ' the history untouched.
        fnc変更処理 = gobjKmf.fnc顧客_変更()
        If fnc変更処理 = False Then Exit Function

        '' 顧客情報      
        fnc変更処理 = Me.TabPageInfo1.CommitKmfSub(Val(txt顧客コード.Text), Replace(txt削除日.Text.Trim(), "/", ""))
        If fnc変更処理 = False Then Exit Function

        '' 家族情報(重複はここでは考慮に入れないため、必要に応じ分離すること)
        fnc変更処理 = Me.TabPageFamily1.CommitKmfSub(Val(txt顧客コード.Text), Replace(txt削除日.Text.Trim(), "/", ""))
        If fnc変更処理 = False Then Exit Function

        ' The history runs from the points captured when the record was loaded to the points after
        ' editing.
        Call sub顧客ポイント履歴(gintPoint_Old, gobjKmf.mudtKMF(0).mintPOINT)

        '' SKMF更新
        Return fncSKMF更新処理()

    End Function

    ''---------------------------------------------------------------------------------------
    '' <メソッド> fnc削除処理 :削除処理
    ''
    '' <解 説> データを削除する
    ''
    '' <引 数>      
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴
    ''      日 付   Ver                内  容
    ''   2012/10/22 1.00.00C      データ無い時メッセージ追加
    ''
    ''---------------------------------------------------------------------------------------
    Private Function fnc削除処理() As Boolean
        ' Deletion is logical: the record stays in place and is updated with the system date as
        ' its deletion date and its update date.
        With gobjKmf.mudtKMF(0)
            .mintKAISYA = gintIni会社           '       会社コード
            .mlngCCD = Val(txt顧客コード.Text)  '       CCD
            ' The history code is taken from the main tab and becomes part of the SKMF key in
            ' fncSKMF更新処理.
            .mlngCD = Me.TabPageMain1.Txt履歴コードText   '     履歴コード
            .mintDELDATE = gobjCommDB.mintSYSDATE   '     削除年月日
            .mintKOSDATE = gobjCommDB.mintSYSDATE   '       更新年月日
            .mintKOSTIME = gobjCommDB.mintSYSDATE_Time  '       更新時間
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

            ' An update rather than a delete is used, so the record keeps its data and carries the
            ' deletion date.
            If gobjKmf.fnc顧客_変更() = False Then
                Return False
            End If

            Dim objKmfSub As New clsKMFSUB(gobjCommDB)

            ' Every KMFSUB row for this customer code is stamped with the same system date as its
            ' deletion date.
            If objKmfSub.UpdDeldateKmfsubByCCD(Val(txt顧客コード.Text), gobjCommDB.mintSYSDATE) = False Then
                Return False
            End If

            Call sub顧客ポイント履歴(gintPoint_Old, gobjKmf.mudtKMF(0).mintPOINT)

            ' The deletion date is now nonzero whenever the system date is nonzero, so SKMF
            ' receives DELFLAG 1.
            Return fncSKMF更新処理()

        End With
    End Function

    ''---------------------------------------------------------------------------------------
    '' <メソッド> fnc移行削除処理 :移行削除処理
    ''
    '' <解 説> 移行データを処理する
    ''
    '' <引 数>      
    '' <戻り値> なし 
    ''---------------------------------------------------------------------------------------
    ''変 更 履 歴
    ''      日 付   Ver                内  容
    ''
    ''---------------------------------------------------------------------------------------
    Private Function fnc移行削除処理() As Boolean
        ' intDelDate holds the same date given to the main record, so the sub rows are stamped to
        ' match.
        Dim intDelDate As Integer
        Dim objKmfSub As clsKMFSUB

        With gobjKmf.mudtKMF(0)
            .mintKAISYA = gintIni会社           '       会社コード
            ' This routine works on the migration source customer and history code, not on the
            ' customer in the code box. Its points are zeroed.
            .mlngCCD = glngIkouKyaku
            .mlngCD = glngIkouRereki
            .mintPOINT = 0

            ' Settings 0 and 1 stamp the system date as the deletion date. Setting 2 leaves the
            ' source active with a date of 0. In any mode other than new or change, neither field
            ' is set.
            Select Case mint処理区分
                Case 新規
                    Select Case gintNew_Ikou
                        Case 0, 1
                            .mintDELDATE = gobjCommDB.mintSYSDATE   '2014/04/01
                            intDelDate = gobjCommDB.mintSYSDATE
                        Case 2
                            .mintDELDATE = 0    '2016/05/31
                            intDelDate = 0
                    End Select
                Case 変更
                    Select Case gintUpD_Ikou
                        Case 0, 1
                            .mintDELDATE = gobjCommDB.mintSYSDATE   '2011/04/01
                            intDelDate = gobjCommDB.mintSYSDATE
                        Case 2
                            .mintDELDATE = 0
                            intDelDate = 0
                    End Select
            End Select


            .mintKOSDATE = gobjCommDB.mintSYSDATE   '       更新年月日
            .mintKOSTIME = gobjCommDB.mintSYSDATE_Time  '       更新時間
            .mintTNMTNO = gintIni端末
            .mstrPGMID = gstrPGMID

            objKmfSub = New clsKMFSUB(gobjCommDB)

            ' Inside this block the dot refers to gobjKmf, so .Fnc消去処理 calls the data class
            ' routine and not this form's Fnc消去処理.
            With gobjKmf
                '        変更処理
                Select Case mint処理区分
                    Case 新規
                        Select Case gintNew_Ikou
                            ' Settings 0 and 2 update the source record and set its sub row
                            ' deletion dates to intDelDate. Setting 1 removes the record and its
                            ' sub rows completely.
                            Case 0, 2
                                If .fnc顧客_変更() = False Then
                                    Return False
                                End If
                                If objKmfSub.UpdDeldateKmfsubByCCD(glngIkouKyaku, intDelDate) = False Then
                                    Return False
                                End If
                            Case 1
                                If .Fnc消去処理() = False Then
                                    Return False
                                End If
                                If objKmfSub.DeleteKmfsubByCCD(glngIkouKyaku) = False Then
                                    Return False
                                End If
                        End Select
                    Case 変更
                        Select Case gintUpD_Ikou
                            Case 0, 2
                                If .fnc顧客_変更() = False Then
                                    Return False
                                End If
                                If objKmfSub.UpdDeldateKmfsubByCCD(glngIkouKyaku, intDelDate) = False Then
                                    Return False
                                End If
                            Case 1
                                If .Fnc消去処理() = False Then
                                    Return False
                                End If
                                If objKmfSub.DeleteKmfsubByCCD(glngIkouKyaku) = False Then
                                    Return False
                                End If
                        End Select
                End Select

            End With

            ' The history is logged from the source's loaded points to 0, because the record's
            ' points were cleared above.
            Call sub顧客ポイント履歴(gintPoint_IKOU, gobjKmf.mudtKMF(0).mintPOINT)

            ' This runs in every mode, so SKMF is written even when the branches above wrote
            ' nothing.
            Return fncSKMF更新処理()

        End With
    End Function

    ''' <summary>
    ''' Copies the working customer record field by field into a fresh one-element SKMF array, then
    ''' inserts or updates it depending on whether the key already exists.
    ''' </summary>
    Private Function fncSKMF更新処理() As Boolean
        Dim result As Boolean

        '' SKMF更新

        gobjSKmf.mudtSKMF = New clsSKMF.mclsSKMF.Data(0) {}

        With gobjSKmf.mudtSKMF(0)
            .mintKAISYA = gobjKmf.mudtKMF(0).mintKAISYA
            .mlngCD = gobjKmf.mudtKMF(0).mlngCD
            .mlngCCD = gobjKmf.mudtKMF(0).mlngCCD
            .mstrNM = gobjKmf.mudtKMF(0).mstrNM
            .mstrKANA = gobjKmf.mudtKMF(0).mstrKANA
            .mstrTEL = gobjKmf.mudtKMF(0).mstrTEL
            .mstrKEITAI = gobjKmf.mudtKMF(0).mstrKEITAI
            .mstrFAX = gobjKmf.mudtKMF(0).mstrFAX
            .mstrMAIL = gobjKmf.mudtKMF(0).mstrMAIL
            .mstrMAIL1 = gobjKmf.mudtKMF(0).mstrMAIL1
            .mstrZIPCD = gobjKmf.mudtKMF(0).mstrZIPCD
            .mstrADDR1 = gobjKmf.mudtKMF(0).mstrADDR1
            .mstrADDR2 = gobjKmf.mudtKMF(0).mstrADDR2
            .mstrADDR3 = gobjKmf.mudtKMF(0).mstrADDR3
            .mlngOYACD = gobjKmf.mudtKMF(0).mlngOYACD
            .mintTENPO = gobjKmf.mudtKMF(0).mintTENPO
            .mintTANTO = gobjKmf.mudtKMF(0).mintTANTO
            .mlngSYOKAISYA = gobjKmf.mudtKMF(0).mlngSYOKAISYA
            .mintNYUKAI = gobjKmf.mudtKMF(0).mintNYUKAI
            .mintSEX = gobjKmf.mudtKMF(0).mintSEX
            .mintMARR = gobjKmf.mudtKMF(0).mintMARR
            .mintTYMD = gobjKmf.mudtKMF(0).mintTYMD
            .mintSYKGYO = gobjKmf.mudtKMF(0).mintSYKGYO
            .mintCHIKU = gobjKmf.mudtKMF(0).mintCHIKU
            .mintRANK = gobjKmf.mudtKMF(0).mintRANK
            .mintSKUBN1 = gobjKmf.mudtKMF(0).mintSKUBN1
            .mintSKUBN2 = gobjKmf.mudtKMF(0).mintSKUBN2
            .mintSKUBN3 = gobjKmf.mudtKMF(0).mintSKUBN3
            .mintSKUBN4 = gobjKmf.mudtKMF(0).mintSKUBN4
            .mintSKUBN5 = gobjKmf.mudtKMF(0).mintSKUBN5
            .mintSKUBN6 = gobjKmf.mudtKMF(0).mintSKUBN6
            .mintMEIFLG = gobjKmf.mudtKMF(0).mintMEIFLG
            .mintDMFLG = gobjKmf.mudtKMF(0).mintDMFLG
            .mintMAILFLG = gobjKmf.mudtKMF(0).mintMAILFLG
            .mintBKKUBN = gobjKmf.mudtKMF(0).mintBKKUBN
            .mintKAKFLG = gobjKmf.mudtKMF(0).mintKAKFLG
            .mlngUOYACD = gobjKmf.mudtKMF(0).mlngUOYACD
            .mdecGENDO = gobjKmf.mudtKMF(0).mdecGENDO
            .mintSIME1 = gobjKmf.mudtKMF(0).mintSIME1
            .mintSITE1 = gobjKmf.mudtKMF(0).mintSITE1
            .mintSIME2 = gobjKmf.mudtKMF(0).mintSIME2
            .mintSITE2 = gobjKmf.mudtKMF(0).mintSITE2
            .mintSIME3 = gobjKmf.mudtKMF(0).mintSIME3
            .mintSITE3 = gobjKmf.mudtKMF(0).mintSITE3
            .mintSIME4 = gobjKmf.mudtKMF(0).mintSIME4
            .mintSITE4 = gobjKmf.mudtKMF(0).mintSITE4
            .mintKYAKUKUBN = gobjKmf.mudtKMF(0).mintKYAKUKUBN
            .mintUDATE = gobjKmf.mudtKMF(0).mintUDATE
            .mintPDATE = gobjKmf.mudtKMF(0).mintPDATE
            .mstrMEMO = gobjKmf.mudtKMF(0).mstrMEMO
            .mintSETDATE = gobjKmf.mudtKMF(0).mintSETDATE
            .mintHENDATE = gobjKmf.mudtKMF(0).mintHENDATE
            .mintDELDATE = gobjKmf.mudtKMF(0).mintDELDATE

            .mintDELDATE = gobjKmf.mudtKMF(0).mintDELDATE
            .mintKOSDATE = gobjKmf.mudtKMF(0).mintKOSDATE
            .mintKOSTIME = gobjKmf.mudtKMF(0).mintKOSTIME
            .mintTNMTNO = gobjKmf.mudtKMF(0).mintTNMTNO
            .mstrPGMID = gobjKmf.mudtKMF(0).mstrPGMID
            .mintPTIME = gobjKmf.mudtKMF(0).mintPTIME
            .mintPRANK = gobjKmf.mudtKMF(0).mintPRANK
            .mintYukoDate = gobjKmf.mudtKMF(0).mintYukoDate
            .mstrPID = gobjKmf.mudtKMF(0).mstrPID
            .mstrPASSWORD = gobjKmf.mudtKMF(0).mstrPASSWORD
            .mdecURIZAN = gobjKmf.mudtKMF(0).mdecURIZAN
            .mstrMEMO2 = gobjKmf.mudtKMF(0).mstrMEMO2

            ' DELFLAG is derived from the deletion date. A date of 0 gives 0, and any other value
            ' gives 1.
            If .mintDELDATE = 0 Then
                .mintDELFLAG = 0
            Else
                .mintDELFLAG = 1
            End If


        End With

        ' The company, customer code and history code form the key that fncSKmf_Check looks up.
        gobjSKmf.mintKaisya = gobjSKmf.mudtSKMF(0).mintKAISYA
        gobjSKmf.mlngCCD = gobjSKmf.mudtSKMF(0).mlngCCD
        gobjSKmf.mlngCD = gobjSKmf.mudtSKMF(0).mlngCD

        Dim bln既存 As Boolean
        bln既存 = gobjSKmf.fncSKmf_Check

        ' An existing key is updated and a missing key is inserted, so repeated saves leave one
        ' SKMF row per key.
        If bln既存 = True Then
            result = gobjSKmf.fncSKMF_変更()
        Else
            result = gobjSKmf.fncSKMF_新規()
        End If

        Return result

    End Function

    ''' <summary>
    ''' Performs the logical delete first, then removes the main record and its KMFSUB rows. Both
    ''' removals are attempted even if the first fails, and any failure makes the result False.
    ''' </summary>
    Private Function Fnc消去処理() As Boolean
        Fnc消去処理 = True
        Dim objKmfSub As clsKMFSUB
        Dim blnFnc As Boolean

        ' fnc削除処理 also writes the point history and the SKMF row with DELFLAG 1. Those writes
        ' remain if the removals below fail.
        If fnc削除処理() Then

            With gobjKmf

                ' The key fields are set again because the data class removal works from company
                ' and customer code.
                .mudtKMF(0).mintKAISYA = gintIni会社
                .mudtKMF(0).mlngCCD = Val(txt顧客コード.Text)

                ' This calls the data class routine through the With block, not this method, so it
                ' does not recurse.
                blnFnc = .Fnc消去処理()
                If blnFnc = False Then
                    Fnc消去処理 = False
                End If

                objKmfSub = New clsKMFSUB(gobjCommDB)

                blnFnc = objKmfSub.DeleteKmfsubByCCD(Val(txt顧客コード.Text))
                If blnFnc = False Then
                    Fnc消去処理 = False
                End If

            End With
        Else
            Fnc消去処理 = False
        End If

    End Function
#End Region

End Class
