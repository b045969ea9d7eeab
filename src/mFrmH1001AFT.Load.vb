' Sets up the form's window, database connection and shared settings when it loads. If the form's
' own connection mcnnMate is still closed, it starts the common layer and opens the database
' itself, and gblnDBOpen records that it did. Otherwise it reuses the path already held by
' gobjCommDB. Either way, every master object is then pointed at gobjCommDB's connection and at
' gobjCommDB itself before any lookup runs. Start date and time, the XML settings and a series of
' settings rows read through gobjSname are copied into globals. Finally it fills the era table
' behind GFrm元号変換's combo box and switches the customer tab control to owner drawing.
Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

#Region "メイン処理　＆　メイン制御"
    '****************************************************************
    '*　　処 理 名　：　初期処理　　　　　　　　　　　　　　　　　　*
    '*　　処理概要　：　プログラムの初期設定を行う                  *
    '*　　引　　数　：  　　　　　　　　　　　　　　　　　　        *
    '*　　戻 り 値　：                                              *
    '*　　備　　考　：                                              *
    '****************************************************************
    Private Sub mFrmH1001AFT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ＶＥＲの設定
        gstrVER = "Ver " & Me.ProductVersion

        '終了ボタン禁止
        Me.ControlBox = False '//タイトルバーの×ボタンを使用不可
        ' The caption is a single space rather than empty because WinForms drops the whole title
        ' bar when ControlBox is False and Text is empty; the space keeps a bar with no close
        ' button.
        Me.Text = " "
        Me.SizeGripStyle = SizeGripStyle.Hide
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D 'サイズ変更を禁止する

        Call DebugLog(vbNullString)
        '
        If mcnnMate.State = ConnectionState.Closed Then
            'メニューから呼ばれていない時

            'パスの設定
            gstrAPL_PATH = System.Windows.Forms.Application.StartupPath


            ' The path is stored on gobjCommDB before pfc共通開始 and pfcDBOpen run, and the Else
            ' branch reads it back from there, so gobjCommDB carries the path between callers.
            gobjCommDB.mstrPATH = gstrAPL_PATH

            ' When common start-up or the database open fails, the rest of Load is skipped and
            ' gbln強制終了 closes the form when it is shown.
            If gobjCommDB.pfc共通開始(Nothing) = False Then
                MsgBox("プログラム開始できませんでした。強制終了いたします。")
                gbln強制終了 = True
                Exit Sub
            End If

            'ＤＢへ接続
            If gobjCommDB.pfcDBOpen = False Then
                'ＤＢ接続失敗！
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                gbln強制終了 = True
                Exit Sub '//強制終了
            End If


            'コネクション保持
            mcnnMate = gobjCommDB.mcnnMate
            'DBをOPENした！
            gblnDBOpen = True

        Else
            'コネクション保持
            gstrAPL_PATH = gobjCommDB.mstrPATH
            'DBをOPENしていない
            gblnDBOpen = False

        End If

        ' Both branches end with gobjCommDB.mcnnMate as the shared connection, so it is given to
        ' every master object here, before gobjSname is queried below.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate '店舗マスタコンストラクタ
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate '顧客マスタコンストラクタ
        gobjSKmf.mcnnMate = gobjCommDB.mcnnMate '古い顧客マスタコンストラクタ
        gobjZipmf.mcnnMate = gobjCommDB.mcnnMate '郵便番号マスタコンストラクタ
        gobjSname.mcnnMate = gobjCommDB.mcnnMate '汎用マスタコンストラクタ
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate '担当者マスタコンストラクタ
        gobjKikaKmf.mcnnMate = gobjCommDB.mcnnMate '加盟店マスタコンストラクタ

        gobjTenpo.mobjcommDB = gobjCommDB '店舗マスタコンストラクタ
        gobjKmf.mobjcommDB = gobjCommDB '顧客マスタコンストラクタ
        gobjSKmf.mobjcommDB = gobjCommDB '顧客マスタコンストラクタ
        gobjZipmf.mobjcommDB = gobjCommDB '郵便番号マスタコンストラクタ
        gobjSname.mobjcommDB = gobjCommDB '汎用マスタコンストラクタ
        gobjTanto.mobjcommDB = gobjCommDB '担当者マスタコンストラクタ
        gobjKikaKmf.mobjcommDB = gobjCommDB

        ' The start date and time are read straight after pfcGetSysdate and kept as globals, so
        ' they record one moment per Load.
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        ' These are one-time copies of the XML settings. Later changes to Xml初期設定 do not reach
        ' these globals unless this block runs again.
        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintInt複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗

        ''有効年月
        With gobjSname
            ' Each block below follows the same steps: clear the lookup slots, set company, main
            ' code 999 and a sub code in slot 0, and fetch. Results are copied only when
            ' fncその他名_get returns True. Unlike the other globals, gintIniYukoYear is not reset
            ' first, so on a miss it keeps whatever value it held before.
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 1
            If .fncその他名_get() = True Then
                ' Convert.ToInt32 on a Decimal rounds half to even, so 2.5 becomes 2 and 3.5
                ' becomes 4. A value outside the Int32 range throws OverflowException.
                gintIniYukoYear = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        ' The value is reset before the lookup so that a missing row leaves 0 rather than a value
        ' from an earlier load.
        gintNewKokyakuCD = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 46
            If .fncその他名_get() = True Then
                gintNewKokyakuCD = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        '
        gintKYAKU_Lable_CD = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 63
            If .fncその他名_get() = True Then
                gintKYAKU_Lable_CD = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        ' Sub code 147 fills two globals, VALUE1 and VALUE2, so both are reset together and both
        ' stay 0 when the row is absent.
        gintIkouSyori = 0
        gintIkou_Urtz = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 147 '移行制御
            If .fncその他名_get() = True Then
                gintIkouSyori = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                gintIkou_Urtz = Convert.ToInt32(.mudtSNAME(0).mdecVALUE2)
            End If
        End With

        ' The value defaults to 0 and changes only when the sub code 149 row is found.
        gint顧客店舗DM = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 149 '顧客店舗制御
            If .fncその他名_get() = True Then
                gint顧客店舗DM = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        '
        gintPoint_ChgType = 0 '0:システム日付  
        ' These three defaults apply only when the sub code 155 row is absent. When it is found,
        ' the name text is copied as well as both values.
        gintPoint_ChgDate = 0 '0:システム日付  
        gstrPoint_Chg = ""    '00 是正後日付うつし
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 155 'ポイント付与制御
            If .fncその他名_get() = True Then
                gintPoint_ChgType = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                gintPoint_ChgDate = Convert.ToInt32(.mudtSNAME(0).mdecVALUE2)
                gstrPoint_Chg = .mudtSNAME(0).mstrNM
            End If
        End With
        ' 
        glng顧客PointUnLock = 9999999999999 'ポイント付与制限金額（顧客単位）
        gint顧客PintEdit = 0                'ポイント制限制御変更可否
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 169 'ポイント制限制御変更可否
            If .fncその他名_get() = True Then
                gint顧客PintEdit = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                glng顧客PointUnLock = Convert.ToInt64(.mudtSNAME(0).mdecVALUE2)
            End If
        End With

        ' The value stays 0 unless the sub code 176 row exists.
        gintKMF_ELASE = 0 '顧客更新状態
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 176
            If .fncその他名_get() = True Then
                gintKMF_ELASE = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        ' Both globals are zeroed first, so a missing sub code 197 row gives 0 and 0.
        gintNew_Ikou = 0
        gintUpD_Ikou = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 197
            If .fncその他名_get() = True Then
                gintNew_Ikou = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                gintUpD_Ikou = Convert.ToInt32(.mudtSNAME(0).mdecVALUE2)
            End If
        End With

        ' Sub code 199 fills the output and check globals from VALUE1 and VALUE2, and both default
        ' to 0.
        gintRireki_Out = 0
        gintIkou_Check = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 199
            If .fncその他名_get() = True Then
                gintRireki_Out = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                gintIkou_Check = Convert.ToInt32(.mudtSNAME(0).mdecVALUE2)
            End If
        End With
        '
        gintIkouUDate = 0
        ' Sub code 198 comes after 199 here. The order does not matter, because each block clears
        ' the slots before it fetches.
        gintIkouPoint = 0
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 'XmlDef.会社)
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 198
            If .fncその他名_get() = True Then
                gintIkouUDate = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1)
                gintIkouPoint = Convert.ToInt32(.mudtSNAME(0).mdecVALUE2)
            End If
        End With

        ' The value stays 0 unless the sub code 235 row exists and its VALUE1 says otherwise.
        gintUseSname4KyakuKubnFlag = 0 '使用区分は[その他名称]("001")?の参照に依る場合＝１
        '//顧客区分拡張（その他名称]("001")）--------->>>
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社 '
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 235
            If .fncその他名_get() = True Then
                gintUseSname4KyakuKubnFlag = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1) '1---その他名称]("001")?の参照に依る
            End If
        End With

        ' The value defaults to 0 and is overwritten only from the sub code 250 row.
        gintKmfCdInputKubn = 0 '//0:非表示，1:表示（通常入力レイアウト）
        With gobjSname
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 250
            If .fncその他名_get() = True Then
                gintKmfCdInputKubn = Convert.ToInt32(.mudtSNAME(0).mdecVALUE1) '1---存在する
            End If
        End With
        '元号変換データテーブルを作成
        With GFrm元号変換
            '列を定義
            Dim dc(0) As DataColumn
            ' CD is the primary key, so the table rejects rows with a duplicate or null CD. That
            ' is why the CInt(dr("CD")) below never sees DBNull.
            dc(0) = .mdtbGENGO.Columns.Add("CD", GetType(System.Int32))
            .mdtbGENGO.PrimaryKey = dc

            .mdtbGENGO.Columns.Add("NM", GetType(System.String))
            .mdtbGENGO.Columns.Add("VALUE1", GetType(System.Int32))
            .mdtbGENGO.Columns.Add("VALUE2", GetType(System.Int32))

            '元号マスタより取得GENGO
            With gobjSname
                ' This lookup uses the object's mintKaisya and mintMain properties rather than
                ' slot 0 of mudtSNAME, and it loads every row for main code 14 into mdtbGENGO.
                .mintKaisya = gintIni会社
                .mintMain = 14
                .fncSNAME_DataTable_Get_Main(GFrm元号変換.mdtbGENGO, True)
            End With
            '
            Dim dr As DataRow
            ' The loop runs backwards because Remove shifts later rows down. For example, with CD
            ' 0 rows at indexes 0 and 1, a forward loop would remove index 0 and then read the old
            ' index 2 as i = 1, skipping a row.
            For i As Integer = .mdtbGENGO.Rows.Count - 1 To 0 Step -1
                dr = .mdtbGENGO.Rows(i)
                If CInt(dr("CD")) = 0 Then
                    .mdtbGENGO.Rows.Remove(dr)
                End If
            Next
            ' The table is bound only after the CD 0 rows are removed, so the combo box lists only
            ' the remaining rows and shows their NM text.
            .cboGengo.DataSource = .mdtbGENGO
            .cboGengo.DisplayMember = "NM"
        End With

        '' タブ表示設定
        Me.Tab顧客.DrawMode = TabDrawMode.OwnerDrawFixed
        ' With OwnerDrawFixed the tab control does not paint tab text itself, so without this
        ' handler the tabs would appear blank.
        AddHandler Me.Tab顧客.DrawItem, AddressOf TabCon_Draw
        TabPageInfo1.FreeSelection = New FrmFreeSelection

    End Sub

#End Region

End Class
