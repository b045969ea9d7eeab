' Holds program-wide state as public fields: settings under INI-style headings, function-key
' codes, lookup key numbers, per-mode colours and captions, one Oracle connection and one shared
' instance of each data-access helper. The four fncGet* lookups follow the same path: they write
' the company code gintIni会社 and a caller key into a shared helper, run its check method, then
' read back its name property. gintIni会社 should therefore hold the company before any lookup runs.
' Fncバイトカット trims text to a byte limit counted in Shift_JIS.
Option Strict On
Option Explicit On

Imports Oracle.DataAccess.Client   ' Odp.Netを参照 

Module ModH1001AFT_Main

	'----------------------------------------------
	'　ＩＮＩセクション
	'----------------------------------------------
	' 会社
	Public gintIni会社 As Integer
	' 店舗
	Public gintIni店舗 As Integer
	Public gstrIni名称 As String
	' 端末
	Public gintIni端末 As Integer
	Public gstrIni端末名称 As String
	' 担当
	Public glngIni担当者 As Long
	'起動
	Public gintInt複数起動 As Integer						'自動起動

	' パス
	Public gstrIniオラクル As String

	' ＣＳＶ
	Public gstrIniCSV_READ_PATH As String
	Public gstrIniCSV_READ_PATHLast As String
	Public gintIniCSV_READ_Last As Integer

	Public gstrIniCSV_WRITE_PATH As String
	Public gstrIniCSV_WRITE_PATHLast As String
	Public gintIniCSV_WRITE_Last As Integer

	'帳票
	Public gstrIniEXCEL_PATH As String
	' ＰＤＦ
	Public gstrIniPDF_PATH As String
	' LOG
	Public gstrIniLOG_PATH As String
	Public gstrIniLOG As String

	'端末Level
	Public gintIni端末Level As Integer
	Public gintIni担当Level As Integer
	Public gintIniメンテMode As Integer
	Public gblnIni実行chk As Boolean
	Public gintIniSuperPassWord As Integer
	Public gintIniPrintNo As Integer				'検索方法
	Public gintIni検索 As Integer						'処理店舗
	Public gintIni処理店舗 As Integer				'KYAKU Lastの会員有効年数
	Public gintIniYukoYear As Integer					'KYAKU Lastの会員有効年数

	'顧客コード入力方法
	Public gintNewKokyakuCD As Integer
	Public gintKYAKU_Lable_CD As Integer				' 1:宛名ラベルの印刷

	'顧客の移行処理
	Public gintIkouSyori As Integer							'顧客属性関りの移行処理
	Public gblnIkouKyaku As Boolean
	Public glngIkouKyaku As Long
	Public gintIkou_Urtz As Integer
	Public lngBackKyaku As Long

	'顧客の店舗管理
	Public gint顧客店舗DM As Integer
	Public gint顧客PintEdit As Integer
	Public glng顧客PointUnLock As Long

	'>ポイント Update
	Public gdtbPoint As New System.Data.DataTable
	Public gintPoint_Old As Integer						'ポイント処理Ａtypeで戻す
	Public gintPoint_IKOU As Integer					'ポイント処理Ｂtypeで計算

	Public gintPoint_ChgType As Integer				'ポイント残高修正               1
	Public gintPoint_ChgDate As Integer				' ポイント残高修正日
	Public gstrPoint_Chg As String						'ポイント残高修正値

	Public gintPoint_IN As Integer						'ＴＲポイントを入力する
	Public gintKMF_ELASE As Integer						'顧客マスター、顧客プラスマスター削除
	Public gintNew_Ikou As Integer						'新規顧客付加処理はポイントを移行する
	Public gintUpD_Ikou As Integer						'変更顧客付加処理はポイントを移行する

	'顧客の履歴処理
	Public gintRireki_Out As Integer						'顧客のレコードをリースする
	Public glngIkouRereki As Long
	Public gintIkouUDate As Integer						'顧客の履歴をリースする
	Public gintIkouPoint As Integer						'顧客の履歴をリースする
	Public gintIkou_Check As Integer						'顧客の履歴をリースする

	'顧客コードの入力方法
	Public gintKmfCdInputKubn As Integer

	'実行プロセス
	Public gstrAPL_PATH As String
	Public gintSTART_Date As Integer					'３台起動
	Public gintSTART_Time As Integer
	Public gbln強制終了 As Boolean
	Public gblnDBOpen As Boolean

	'ファンクションキー値テーブル対応
	Public Const F終了 As Integer = 1
	Public Const F中止 As Integer = 3
	Public Const Fフリー As Integer = 5
	Public Const F新規 As Integer = 6
	Public Const F変更 As Integer = 7
	Public Const F削除 As Integer = 8
	Public Const F出力 As Integer = 9
	Public Const F検索 As Integer = 11
	Public Const F実行 As Integer = 12
	Public Const F担当 As Integer = 13
	Public Const F設定 As Integer = 17
	Public Const F採番 As Integer = 2
	Public Const F消去 As Integer = 20
	Public Const F郵便 As Integer = 15
	Public Const F店舗ＤＭ As Integer = 23
	Public Const Fﾎﾟｲﾝﾄ換算 As Integer = 22

	'======================
	'Main tabParth
	Public Const C_Main_地区 As Integer = 90
	Public Const C_Main_自由1 As Integer = 91
	Public Const C_Main_自由2 As Integer = 92
	Public Const C_Main_自由3 As Integer = 93
	Public Const C_Main_自由4 As Integer = 94
	Public Const C_Main_自由5 As Integer = 95
	Public Const C_Main_自由6 As Integer = 96
	Public Const C_Main_自由7 As Integer = 97
	Public Const C_Main_保有 As Integer = 89
	'保有
	Public Const C_Sub_保有1 As Integer = 1
	Public Const C_Sub_保有2 As Integer = 2
	Public Const C_Sub_保有3 As Integer = 3
	Public Const C_Sub_保有4 As Integer = 4
	Public Const C_Sub_保有5 As Integer = 5
	Public Const C_Sub_保有6 As Integer = 6
	Public Const C_Sub_保有7 As Integer = 7
	Public Const C_Sub_保有8 As Integer = 8
	Public Const C_Sub_保有9 As Integer = 9
	Public Const C_Sub_保有10 As Integer = 10
	Public Const C_Sub_保有11 As Integer = 11
	Public Const C_Sub_保有12 As Integer = 12
	Public Const C_Sub_保有13 As Integer = 13
	Public Const C_Sub_保有14 As Integer = 14
	Public Const C_Sub_保有15 As Integer = 15
	Public Const C_Sub_保有16 As Integer = 16

	'家族情報
	Public Const C_KMFSUB_SUB_家族情報1 As Integer = 1
	Public Const C_KMFSUB_SUB_家族情報2 As Integer = 2
	Public Const C_KMFSUB_SUB_家族情報3 As Integer = 3
	Public Const C_KMFSUB_SUB_家族情報4 As Integer = 4
	Public Const C_KMFSUB_SUB_家族情報5 As Integer = 5
	Public Const C_KMFSUB_SUB_家族情報6 As Integer = 6
	Public Const C_KMFSUB_SUB_家族情報7 As Integer = 7
	Public Const C_KMFSUB_SUB_家族情報8 As Integer = 8

	'コントロールの色
	'フリー時
	Public gcolFフリー As Color = Color.Black
	Public gcolBフリー As Color = Color.FromArgb(&HEB, &HEB, &HEB)

	'新規時
	Public gcolF新規 As Color = Color.Blue
	Public gcolB新規 As Color = Color.LightCyan

	'変更時
	Public gcolF変更 As Color = Color.FromArgb(&HFF, &H82, 0)
	Public gcolB変更 As Color = Color.FromArgb(&HFF, &HFF, &HBE)

	'削除時
	Public gcolF削除 As Color = Color.FromArgb(&HFF, 0, &H82)
	Public gcolB削除 As Color = Color.FromArgb(&HFF, &HBE, &HFF)

	'印字処理
	Public gcolF印字 As Color = Color.FromArgb(&H0, &H82, &HFF)
	Public gcolB印字 As Color = Color.FromArgb(&HBE, &HFF, &HFF)

	'現在処理内容表示
	Public gstrフリー処理 As String = ""
	Public gstr新規処理 As String = "[ 新規処理 ]"
	Public gstr変更処理 As String = "[ 変更処理 ]"
	Public gstr削除処理 As String = "[ 削除処理 ]"
	Public gstr印字処理 As String = "[ 出力処理 ]"

	Public gstrName As String = "WELVOLOR_MATE"
	Public gstrVER As String = ""										'ﾌﾟﾛｸﾞﾗﾑID
	Public gstrPGMID As String = "H1001AFT"					'処理名

	'データベース設定
	Public mcnnMate As New OracleConnection

	' バックアップ => 戻し
	Public lngNewKyaku As Long = 0
	Public lngNewCCD As Long = 0
	Public lngOldCCD As Long = 0

	'顧客使用区分
	Public gintMode As Integer = 0
	Public gintUseSname4KyakuKubnFlag As Integer = 0

	' ＤＢアクセスクラス
	Public gobjCommDB As New clsCommDB.mclsCommDB                				'共通
	Public gobjTenpo As New clsTENPO.mclsTENPO                            '店舗
	Public gobjZipmf As New clsZIPMF.mclsZIPMF                            '郵便番号
	Public gobjSname As New clsSNAME.mclsSNAME
	Public gobjKmf As New clsKMF.mclsKMF                  								'顧客マスター
	Public gobjSKmf As New clsSKMF.mclsSKMF
	Public gobjTanto As New clsTANTO.mclsTANTO            							 '担当者
	Public gobjKikaKmf As New clsKIKAMF.mclsKIKAMF
	Public gobjPassWord As New cls共通.mFrmPassWord										'パスワード変更
	Public gobjFrm郵便 As New H1060MT.frmH1060MT
	Public gobj顧客JAN As New cls共通.mClsＪＡＮ管理                  ' 顧客ＪＡＮマスター

	''' <summary>
	''' The form instance is created together with the module, not when it is first shown.
	''' </summary>
	Public GFrm元号変換 As New Frm元号変換


	''' <summary>
	''' Returns strDATA cut so its Shift_JIS byte count does not exceed intBYTE. It works in bytes
	''' rather than characters because a full-width character counts as two bytes.
	''' </summary>
	Public Function Fncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String

		Dim rc As Integer
		Dim strRTN As String = ""
		' Shift_JIS is fixed here, so the limit is counted in that encoding's bytes no matter what
		' encoding the caller uses.
		Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

		' In VB, = treats Nothing and "" as equal, so either input skips the work and returns "".
		If strDATA = vbNullString Then
		Else
			rc = enc.GetByteCount(strDATA)

			' Text that already fits is returned unchanged without being re-encoded.
			If rc <= intBYTE Then
				strRTN = strDATA
			Else
				Dim i_buf() As Byte = enc.GetBytes(strDATA)
				' Decodes only the first intBYTE bytes. With intBYTE = 0 this gives "".
				strRTN = enc.GetString(i_buf, 0, intBYTE)

				' When the cut falls between the two bytes of a character, the decoded text is
				' taken to end in "・". Decoding again with one byte fewer drops that half
				' character. For example, "あいう" is 6 bytes; with intBYTE = 5 the retry returns
				' "あい" (4 bytes).
				If strRTN.EndsWith("・") Then
					' 2バイト文字の後に切れ目があった場合
					strRTN = enc.GetString(i_buf, 0, intBYTE - 1)
				End If

			End If
		End If
		Return strRTN

	End Function


	'------------------------------------------------------------------------------------------------------------------------------------------------------
	''' <summary>
	''' 店舗名称の取得　
	''' </summary>
	''' <returns>店舗名称</returns>
	Public Function fncGetTenpoName(ByRef inTenpo As Integer) As String
		' The company and store codes are written into the shared store helper before the check,
		' which reads them. inTenpo is passed ByRef but is not changed here.
		gobjTenpo.mintKAISYA = gintIni会社
		gobjTenpo.mintCD = inTenpo
		gobjTenpo.fncTENPO_Check()
		' Returns whatever name the helper holds after fncTENPO_Check. The check's own result is
		' not tested here.
		Return gobjTenpo.mstrTENPO_Name()
	End Function

	'------------------------------------------------------------------------------------------------------------------------------------------------------
	''' <summary>
	''' 顧客名称の取得　
	''' </summary>
	''' <returns>顧客名称</returns>
	Public Function fncGet顧客名(ByRef inCd As Long) As String
		' The same write-keys, check, read-name sequence as fncGetTenpoName, but it uses
		' fncKmf_Check2 on the customer helper.
		gobjKmf.mintKaisya = gintIni会社
		gobjKmf.mlngCd = inCd
		gobjKmf.fncKmf_Check2()
		Return gobjKmf.mstrKmf_Name()
	End Function

	'------------------------------------------------------------------------------------------------------------------------------------------------------
	''' <summary>
	''' ＳＮＡＭＥの取得　
	''' </summary>
	''' <returns>ＳＮＡＭＥ名称</returns>
	Public Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String
		gobjSname.mintKaisya = gintIni会社
		gobjSname.mintMain = MainKey
		' SubKey is an Integer written into a field named with the lng prefix.
		gobjSname.mlngSub = SubKey
		gobjSname.fncSname_Check()
		' The name comes from the helper's state once fncSname_Check has run with this company,
		' main key and sub key.
		Return gobjSname.mstrSname_Name
	End Function


	'------------------------------------------------------------------------------------------------------------------------------------------------------
	''' <summary>
	''' 担当者参照
	''' </summary>
	Public Function fncGetTantoName(ByVal lngTanto As Long) As String
		' Sets company and staff code on the shared staff helper, then runs fncTANTO_Check before
		' the name is read.
		gobjTanto.mintKAISYA = gintIni会社
		gobjTanto.mlngCD = lngTanto
		gobjTanto.fncTANTO_Check()
		Return gobjTanto.mstrTANTO_Name
	End Function
	Public Sub DebugLog(Optional ByVal msg As String = Nothing)

	End Sub

End Module
