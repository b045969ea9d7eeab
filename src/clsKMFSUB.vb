' Reads and writes rows of the Oracle table KMFSUB, each keyed by KAISYA, CCD, MAIN and SUB,
' through one shared Data buffer (mudtKMFSUB) that the public methods fill and the private SQL
' builders read. The connection comes from the mclsCommDB passed to the constructor, and writes
' run under mtrnOracle, which BeginTransaction opens and Commit or Rollback ends. CommitFamilyInfo
' writes one row under main code 2, updating it if it exists and inserting it if not.
' CommitFreeData replaces every row of a main code with one row per sub code, and the Get methods
' read family data, held sub codes and single VALUE1 values back. Failures are logged through
' mobjCommDB.psbログ出力ERR and come back as False, a partial or empty list, or default values instead
' of exceptions.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Oracle.DataAccess.Client
Imports clsCommDB

Public Class clsKMFSUB

	' *********************************************************************
	'  クラス     : clsKMFSUB
	' 
	'  クラス説明 : ｶｲﾝ副台帳クラスモジュール..[KMFSUB]
	' *********************************************************************

#Region "<<< 変数定義 >>>"
	' ---------------------------------------------------------------------------------
	'   変数
	' ---------------------------------------------------------------------------------
	' パラメーター受け渡しと処理効率化のため、構造体でなくクラスで公開している。
	Public Class Data
		''' <summary>
		''' Key columns: KAISYA, CCD, MAIN and SUB together select one row in the WHERE clauses of
		''' CheckKmfsub and UpdateKmfsub.
		''' </summary>
		Public mintKAISYA As Integer
		Public mlngCCD As Long
		Public mintMain As Integer
		Public mintSub As Integer

		''' <summary>
		''' The backing fields are public, so assigning one of these directly skips the flag its
		''' property sets, and UpdateKmfsub will then leave that column unchanged.
		''' </summary>
		Public _mstrNM As String
		Public _mstrNM2 As String
		Public _mstrNM3 As String
		Public _mstrNM4 As String
		Public _mdecValue1 As Decimal
		Public _mdecValue2 As Decimal
		Public _mintDELDATE As Integer
		Public mintSETDATE As Integer
		Public mintHENDATE As Integer
		Public mintKOSDATE As Integer
		Public mintKOSTIME As Integer
		Public mintTNMTNO As Integer
		Public mstrPGMID As String
		''' <summary>
		''' Eighteen flags, indexes 0 to 17; only indexes 5 to 11 are ever set, by the property
		''' setters below, and UpdateKmfsub adds a SET clause only for flagged columns.
		''' </summary>
		Public mbln有効(17) As Boolean

		''' <summary>
		''' Every setter stores the value and raises its flag, so even assigning "" or 0 counts as a
		''' change to be written.
		''' </summary>
		Public Property mstrNM() As String
			Get
				Return _mstrNM
			End Get
			Set(ByVal Value As String)
				_mstrNM = Value
				mbln有効(5) = True
			End Set
		End Property
		Public Property mstrNM2() As String
			Get
				Return _mstrNM2
			End Get
			Set(ByVal Value As String)
				_mstrNM2 = Value
				mbln有効(6) = True
			End Set
		End Property
		Public Property mstrNM3() As String
			Get
				Return _mstrNM3
			End Get
			Set(ByVal Value As String)
				_mstrNM3 = Value
				mbln有効(7) = True
			End Set
		End Property
		Public Property mstrNM4() As String
			Get
				Return _mstrNM4
			End Get
			Set(ByVal Value As String)
				_mstrNM4 = Value
				mbln有効(8) = True
			End Set
		End Property
		Public Property mdecValue1() As Decimal
			Get
				Return _mdecValue1
			End Get
			Set(ByVal Value As Decimal)
				_mdecValue1 = Value
				mbln有効(9) = True
			End Set
		End Property
		Public Property mdecValue2() As Decimal
			Get
				Return _mdecValue2
			End Get
			Set(ByVal Value As Decimal)
				_mdecValue2 = Value
				mbln有効(10) = True
			End Set
		End Property
		Public Property mintDELDATE() As Integer
			Get
				Return _mintDELDATE
			End Get
			Set(ByVal Value As Integer)
				_mintDELDATE = Value
				mbln有効(11) = True
			End Set
		End Property
	End Class

	''' <summary>
	''' Borrowed from mclsCommDB in the constructor; nothing in this class opens or closes it.
	''' </summary>
	Private mcnnMate As OracleConnection		'ORACLE接続

	Private mtrnOracle As OracleTransaction		'ORACLEのトランザクション
	Private mobjCommDB As mclsCommDB
#End Region

#Region "<<< データアクセス >>>"

	''' <summary>
	''' Resets the shared buffer so values and flags from an earlier call cannot leak into the next
	''' write; both Commit methods call it first.
	''' </summary>
	Private Sub SubClearAll()
		Dim i As Integer

		With mudtKMFSUB
			.mintKAISYA = 0
			.mlngCCD = 0
			.mintMain = 0
			.mintSub = 0
			.mstrNM = ""
			.mstrNM2 = ""
			.mstrNM3 = ""
			.mstrNM4 = ""
			.mdecValue1 = 0
			.mdecValue2 = 0
			.mintDELDATE = 0
			.mintSETDATE = 0
			.mintHENDATE = 0
			.mintKOSDATE = 0
			.mintKOSTIME = 0
			.mintTNMTNO = 0
			.mstrPGMID = ""
			' Must run after the assignments above, because assigning .mstrNM through .mintDELDATE
			' via their properties sets flags 5 to 11 to True; without this loop every later
			' update would overwrite all seven columns.
			For i = 0 To .mbln有効.Length - 1
				.mbln有効(i) = False
			Next i
		End With
	End Sub

	''' <summary>
	''' データ存在チェック
	''' </summary>
	Private Function CheckKmfsub() As Boolean
		' Returns True only when at least one row matches all four keys of the buffer; with no
		' rows the function keeps its default False, and on an exception it logs the SQL and
		' returns False, which sends CommitFamilyInfo to the insert path.
		Dim strSql As String = ""
		Dim cmdOracle As New OracleCommand
		Dim odrReader As OracleDataReader

		With mudtKMFSUB
			strSql = strSql & " SELECT "
			strSql = strSql & "        NM "
			strSql = strSql & " FROM KMFSUB "
			strSql = strSql & "  WHERE "
			strSql = strSql & "        KAISYA = " & .mintKAISYA
			strSql = strSql & "    AND CCD    = " & .mlngCCD
			strSql = strSql & "    AND MAIN   = " & .mintMain
			strSql = strSql & "    AND SUB    = " & .mintSub
		End With

		Try
			With cmdOracle
				.CommandText = strSql
				.Connection = mcnnMate
			End With
			odrReader = cmdOracle.ExecuteReader

			With odrReader
				If .HasRows Then
					CheckKmfsub = True
				End If

				.Close()
			End With
		Catch e As Exception
			mobjCommDB.psbログ出力ERR(gstrPGMID, strSql, Nothing)
			Return False
		End Try

	End Function

	''' <summary>
	''' データ挿入
	''' </summary>
	Private Function InsertKmfsub() As Boolean
		Dim strSql As String = ""

		' Called before mintSYSDATE and mintSYSDATE_Time are read into SETDATE, KOSDATE and
		' KOSTIME below.
		mobjCommDB.pfcGetSysdate()

		With mudtKMFSUB
			strSql = ""
			strSql = strSql & " INSERT  INTO  KMFSUB  ( "
			strSql = strSql & "   KAISYA    "				'会社
			strSql = strSql & "  ,CCD       "				'ＣＣ
			strSql = strSql & "  ,MAIN      "				'ﾒｲﾝｺｰﾄﾞ
			strSql = strSql & "  ,SUB       "				'補助ｺｰﾄﾞ
			strSql = strSql & "  ,NM        "				'ナマエ
			strSql = strSql & "  ,NM2       "				'ナマエ2
			strSql = strSql & "  ,NM3       "				'ナマエ3
			strSql = strSql & "  ,NM4       "				'ナマエ4
			strSql = strSql & "  ,VALUE1    "				'ﾗﾝｸ
			strSql = strSql & "  ,VALUE2    "				'ﾚｰﾄ
			strSql = strSql & "  ,DELDATE "				'削除
			strSql = strSql & "  ,SETDATE "				'設定日付
			strSql = strSql & "  ,HENDATE "				'変更日付
			strSql = strSql & "  ,KOSDATE "				'更新年月日
			strSql = strSql & "  ,KOSTIME "				'更新時刻
			strSql = strSql & "  ,TNMTNO  "				'端末番号
			strSql = strSql & "  ,PGMID "				'処理名
			strSql = strSql & "  )  VALUES  ( "
			strSql = strSql & "    " & .mintKAISYA					'会社
			strSql = strSql & "  , " & .mlngCCD					'ＣＣ
			strSql = strSql & "  , " & .mintMain					'ﾒｲﾝｺｰﾄﾞ
			strSql = strSql & "  , " & .mintSub						'補助ｺｰﾄﾞ
			' Single quotes are doubled so the text stays one literal: a name O'Neil is sent as
			' 'O''Neil'.
			strSql = strSql & "  , '" & Replace(.mstrNM, "'", "''") & "'"				'ナマエ
			strSql = strSql & "  , '" & Replace(.mstrNM2, "'", "''") & "'"			'ナマエ2
			strSql = strSql & "  , '" & Replace(.mstrNM3, "'", "''") & "'"			'ナマエ3
			strSql = strSql & "  , '" & Replace(.mstrNM4, "'", "''") & "'"			'ナマエ4
			strSql = strSql & "  , " & .mdecValue1				'ﾗﾝｸ
			strSql = strSql & "  , " & .mdecValue2				'ﾚｰﾄ
			strSql = strSql & "  , " & .mintDELDATE				'削除
			strSql = strSql & "  , " & mobjCommDB.mintSYSDATE		'設定日付
			' HENDATE starts at 0 on insert; only UpdateKmfsub and UpdDeldateKmfsubByCCD give it a
			' date.
			strSql = strSql & "  ,0 "									'変更日付
			strSql = strSql & "  , " & mobjCommDB.mintSYSDATE		'更新年月日
			strSql = strSql & "  , " & mobjCommDB.mintSYSDATE_Time 	'更新時刻
			strSql = strSql & "  , " & .mintTNMTNO				'端末番号
			strSql = strSql & "  , '" & Trim(.mstrPGMID) & "'"	'処理名
			strSql = strSql & "  ) "

		End With

		Return SqlExecuteNonQuery(strSql)
	End Function

	''' <summary>
	''' データ更新
	''' </summary>
	Private Function UpdateKmfsub() As Boolean
		Dim strSql As String = ""

		mobjCommDB.pfcGetSysdate()

		With mudtKMFSUB
			strSql = ""
			' HENDATE, KOSDATE and KOSTIME are always written first, so every optional clause
			' below can start with a comma and the SET list stays valid even when no flag is
			' raised.
			strSql = strSql & " UPDATE  KMFSUB  SET "
			strSql = strSql & "  HENDATE = " & mobjCommDB.mintSYSDATE '変更日付
			strSql = strSql & " ,KOSDATE = " & mobjCommDB.mintSYSDATE '更新年月日
			strSql = strSql & " ,KOSTIME = " & mobjCommDB.mintSYSDATE_Time
			' Only flagged columns are written. Example: CommitFamilyInfo assigns NM, NM2, NM3,
			' VALUE1 and DELDATE, raising flags 5, 6, 7, 9 and 11, so NM4 and VALUE2 keep their
			' stored values.
			If .mbln有効(5) Then strSql = strSql & " ,NM     = '" & Replace(.mstrNM, "'", "''") & "'"	   	 	'ナマエ
			If .mbln有効(6) Then strSql = strSql & " ,NM2    = '" & Replace(.mstrNM2, "'", "''") & "'"   	 	'ナマエ2
			If .mbln有効(7) Then strSql = strSql & " ,NM3    = '" & Replace(.mstrNM3, "'", "''") & "'"   	 	'ナマエ3
			If .mbln有効(8) Then strSql = strSql & " ,NM4    = '" & Replace(.mstrNM4, "'", "''") & "'"   	 	'ナマエ4
			If .mbln有効(9) Then strSql = strSql & " ,VALUE1 = " & .mdecValue1		   	 	'ﾗﾝｸ
			If .mbln有効(10) Then strSql = strSql & " ,VALUE2 = " & .mdecValue2	 	   	 	'ﾚｰﾄ
			If .mbln有効(11) Then strSql = strSql & " ,DELDATE = " & .mintDELDATE		 	'削除
			' TNMTNO and PGMID are written on every update, whatever the flags say.
			strSql = strSql & " ,TNMTNO = " & .mintTNMTNO
			strSql = strSql & " ,PGMID  = '" & Trim(.mstrPGMID) & "'"
			strSql = strSql & "  WHERE "
			strSql = strSql & "        KAISYA = " & .mintKAISYA
			strSql = strSql & "    AND CCD    = " & .mlngCCD
			strSql = strSql & "    AND MAIN   = " & .mintMain
			strSql = strSql & "    AND SUB    = " & .mintSub
		End With

		Return SqlExecuteNonQuery(strSql)
	End Function

	''' <summary>
	''' データ削除
	''' </summary>
	Private Function DeleteKmfsubByMain() As Boolean
		' Removes every SUB under the buffer's KAISYA, CCD and MAIN; matching no rows still counts
		' as success, because SqlExecuteNonQuery only reports exceptions.
		Dim strSql As String = ""

		With mudtKMFSUB
			strSql = ""
			strSql = strSql & " DELETE FROM KMFSUB "

			strSql = strSql & "  WHERE "
			strSql = strSql & "        KAISYA = " & .mintKAISYA
			strSql = strSql & "    AND CCD    = " & .mlngCCD
			strSql = strSql & "    AND MAIN   = " & .mintMain
		End With

		Return SqlExecuteNonQuery(strSql)
	End Function

	''' <summary>
	''' 厳密な比較を行い該当するデータの削除日付を更新する
	''' </summary>
	''' <param name="ccd">一致させるＣＣを指定する</param>
	''' <param name="deldate">更新する削除日付を指定する</param>
	''' <returns>処理の成否</returns>
	Public Function UpdDeldateKmfsubByCCD(ccd As Long, deldate As Integer) As Boolean

		' Works from its parameters and the globals gintIni会社, gintIni端末 and gstrPGMID rather than
		' the buffer, and marks every row of the CCD, across all MAIN and SUB values.
		Dim strSql As String = ""

		mobjCommDB.pfcGetSysdate()
		With mudtKMFSUB
			strSql = ""
			strSql = strSql & " UPDATE  KMFSUB  SET "
			strSql = strSql & "  DELDATE = " & deldate
			strSql = strSql & " ,HENDATE = " & mobjCommDB.mintSYSDATE '変更日付
			strSql = strSql & " ,KOSDATE = " & mobjCommDB.mintSYSDATE '更新年月日
			strSql = strSql & " ,KOSTIME = " & mobjCommDB.mintSYSDATE_Time
			strSql = strSql & " ,TNMTNO = " & gintIni端末
			strSql = strSql & " ,PGMID  = '" & Trim(gstrPGMID) & "'"
			strSql = strSql & "  WHERE "
			strSql = strSql & "        KAISYA = " & gintIni会社
			strSql = strSql & "    AND CCD    = " & ccd
		End With

		Return SqlExecuteNonQuery(strSql)

	End Function

	''' <summary>
	''' 厳密な比較を行い該当するデータを削除する
	''' </summary>
	''' <param name="ccd">一致させるＣＣを指定する</param>
	''' <returns>処理の成否</returns>
	Public Function DeleteKmfsubByCCD(ccd As Long) As Boolean
		' Deletes every row of the CCD for company gintIni会社, across all main and sub codes,
		' without reading the buffer.
		Dim strSql As String = ""

		With mudtKMFSUB
			strSql = ""
			strSql = strSql & " DELETE FROM KMFSUB "

			strSql = strSql & "  WHERE "
			strSql = strSql & "        KAISYA = " & gintIni会社
			strSql = strSql & "    AND CCD    = " & ccd
		End With

		Return SqlExecuteNonQuery(strSql)
	End Function

	''' <summary>
	''' The one buffer every method here reads or overwrites; each writing call refills it, so state
	''' never carries over between public calls.
	''' </summary>
	Private mudtKMFSUB As New Data

	''' <summary>
	''' Returns True unless ExecuteNonQuery throws; the affected-row count is ignored, so an UPDATE
	''' that matches no row still returns True.
	''' </summary>
	Private Function SqlExecuteNonQuery(ByVal strSQL As String) As Boolean
		Dim cmdOracle As New OracleCommand

		SqlExecuteNonQuery = True

		Try
			With cmdOracle
				.CommandType = CommandType.Text
				.CommandText = strSQL
				.Connection = mcnnMate
			End With
			' Ties the command to the transaction opened by BeginTransaction, so Commit or
			' Rollback covers it.
			cmdOracle.Transaction = mtrnOracle
			Call cmdOracle.ExecuteNonQuery()
		Catch e As Exception
			mobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
			Return False
		End Try
	End Function

#End Region

#Region "<<< ファンクション >>>"

	''' <summary>
	''' クラスコンストラクタ
	''' </summary>
	Public Sub New(ByVal objCommDB As mclsCommDB)
		' The connection is shared with objCommDB, and its sysdate fields and error log are used
		' throughout this class.
		mobjCommDB = objCommDB
		mcnnMate = objCommDB.mcnnMate

	End Sub

#End Region

#Region "<<< 汎用メソッド >>>"

	''' <summary>
	''' トランザクション開始処理
	''' </summary>
	Public Function BeginTransaction()
		' The return type is left untyped and the method always returns Nothing; the transaction
		' is kept in mtrnOracle for SqlExecuteNonQuery.
		mtrnOracle = mcnnMate.BeginTransaction()
		Return Nothing
	End Function

	''' <summary>
	''' コミット処理
	''' </summary>
	Public Function Commit()
		' Needs an earlier BeginTransaction; while mtrnOracle is Nothing this line throws.
		mtrnOracle.Commit()
		Return Nothing
	End Function

	''' <summary>
	''' ロールバック処理
	''' </summary>
	Public Function Rollback()
		mtrnOracle.Rollback()
		Return Nothing
	End Function

	''' <summary>
	''' カイン副台帳に家族情報を書き込む
	''' </summary>
	''' <param name="ccd">対象となるＣＣコード</param>
	''' <param name="intSub">副台帳のサブコード</param>
	''' <param name="family">家族情報を格納したインスタンス</param>
	''' <param name="deldate">削除日付</param>
	''' <returns>更新成否を示すフラグ</returns>
	Public Function CommitFamilyInfo(ccd As Long, intSub As Integer, family As FamilyInfo, deldate As Integer) As Boolean

		' family must hold non-Nothing strings, because its getters call Trim. The row goes to
		' main code 2, and NM4 and VALUE2 are never assigned.
		Call SubClearAll()
		mudtKMFSUB.mintKAISYA = gintIni会社
		mudtKMFSUB.mlngCCD = ccd
		mudtKMFSUB.mintMain = C_FAMILY_MAIN
		mudtKMFSUB.mintSub = intSub
		mudtKMFSUB.mstrNM = family.Name
		mudtKMFSUB.mstrNM2 = family.Memo
		mudtKMFSUB.mstrNM3 = family.Zokugara
		' The integer birthday is stored in VALUE1, so 19800101 becomes the decimal 19800101, and
		' GetFamilyInfo turns it back with CInt.
		mudtKMFSUB.mdecValue1 = CDec(family.BirthDay)
		mudtKMFSUB.mintDELDATE = deldate
		mudtKMFSUB.mintTNMTNO = gintIni端末
		mudtKMFSUB.mstrPGMID = gstrPGMID

		' Chooses between update and insert, so repeated calls for the same CCD and sub code
		' rewrite one row instead of adding duplicates.
		If CheckKmfsub() Then
			CommitFamilyInfo = UpdateKmfsub()
		Else
			CommitFamilyInfo = InsertKmfsub()
		End If

	End Function

	''' <summary>
	''' Main code 2 holds the rows written by CommitFamilyInfo and read by GetFamilyInfo; main code
	''' 1 is the one GetHoyuInfo reads.
	''' </summary>
	Private Const C_FAMILY_MAIN As Integer = 2
	Private Const C_HOYU_MAIN As Integer = 1

	''' <summary>
	''' カイン副台帳にその他データ（保有状況/奨学金の有無）を書き込む
	''' </summary>
	''' <param name="ccd">対象となるＣＣコード</param>
	''' <param name="intMain">副台帳のメインコード</param>
	''' <param name="intSubList">副台帳のサブコードのリスト</param>
	''' <param name="deldate">削除日付</param>
	''' <returns>更新成否を示すフラグ</returns>
	Public Function CommitFreeData(ccd As Long, intMain As Integer, intSubList As List(Of Integer), deldate As Integer) As Boolean

		CommitFreeData = True
		Call SubClearAll()
		mudtKMFSUB.mintKAISYA = gintIni会社
		mudtKMFSUB.mlngCCD = ccd
		mudtKMFSUB.mintMain = intMain
		' Each sub row gets VALUE1 = 1, so the presence of a sub code is what carries the data.
		mudtKMFSUB.mdecValue1 = 1
		mudtKMFSUB.mintDELDATE = deldate
		mudtKMFSUB.mintTNMTNO = gintIni端末
		mudtKMFSUB.mstrPGMID = gstrPGMID

		' All rows for this main code are deleted before the inserts, so no existence check is
		' needed; a failed delete returns False, and with an empty list the call just clears
		' them and returns True.
		If Not DeleteKmfsubByMain() Then Return False

		'指定されたすべてのサブコードでデータを作成する
		For Each intSub As Integer In intSubList
			' Only SUB changes between iterations; all other buffer values set above are reused
			' for every insert.
			mudtKMFSUB.mintSub = intSub

			' The loop stops at the first failed insert, and the delete and earlier inserts stay
			' pending in the transaction for the caller to roll back or commit.
			If Not InsertKmfsub() Then
				CommitFreeData = False
				Exit For
			End If
		Next


	End Function

	''' <summary>
	''' Bounds for GetFreeData only; CommitFreeData does not check them, so a sub code such as 150
	''' is written but never read back.
	''' </summary>
	Private Const C_FREE_SUB_FROM As Integer = 1
	Private Const C_FREE_SUB_TO As Integer = 100

	''' <summary>
	''' ＣＣに対応しかつ指定されたメインコードを持つカイン副台帳のサブコードのリストを拾うメソッド
	''' </summary>
	''' <param name="ccd">検索対象のＣＣコード</param>
	''' <param name="intMain">検索対象のメインコード</param>
	Public Function GetFreeData(ccd As Long, intMain As Integer) As List(Of Integer)
		' Returns sub codes in reader order, with no ORDER BY; on an exception it logs and returns
		' whatever was collected before the failure, possibly an empty list.
		Dim listResult As New List(Of Integer)
		Dim cmdOracle As New OracleCommand()
		Dim odrReader As OracleDataReader
		Dim strSql As String = ""

		'初期検索クエリを取得
		strSql &= " SELECT "
		strSql &= "     NVL(SUB, 0) AS SUB "
		strSql &= " FROM "
		strSql &= "     KMFSUB "
		strSql &= " WHERE "
		strSql &= "     KAISYA = " & gintIni会社
		strSql &= " AND CCD = " & ccd
		strSql &= " AND MAIN = " & intMain
		strSql &= " AND SUB between " & C_FREE_SUB_FROM & " AND " & C_FREE_SUB_TO

		'データを抽出してリストに格納していく
		Try
			With cmdOracle
				.CommandText = strSql
				.Connection = mcnnMate
			End With
			odrReader = cmdOracle.ExecuteReader()

			With odrReader
				If .HasRows Then
					While .Read()
						listResult.Add(CInt(.Item("SUB")))
					End While
				End If
				.Close()
			End With

		Catch ex As Exception
			mobjCommDB.psbログ出力ERR(gstrPGMID, strSql, Nothing)
		End Try

		Return listResult
	End Function

	''' <summary>
	''' Values are fixed at construction because the setters are private, and each string getter
	''' returns its value trimmed.
	''' </summary>
	Public Class FamilyInfo
		Private _Zokugara As String
		Private _Name As String
		Private _BirthDay As Integer
		Private _Memo As String

		Public Property Zokugara As String
			Get
				Return _Zokugara.Trim()
			End Get
			Private Set(value As String)
				_Zokugara = value
			End Set
		End Property

		Public Property Name As String
			Get
				Return _Name.Trim()
			End Get
			Private Set(value As String)
				_Name = value
			End Set
		End Property

		Public Property BirthDay As Integer
			Get
				Return _BirthDay
			End Get
			Private Set(value As Integer)
				_BirthDay = value
			End Set
		End Property

		Public Property Memo As String
			Get
				Return _Memo.Trim()
			End Get
			Private Set(value As String)
				_Memo = value
			End Set
		End Property

		Public Sub New(zokugara As String, name As String, birthday As Integer, memo As String)
			Me.Zokugara = zokugara
			Me.Name = name
			Me.BirthDay = birthday
			Me.Memo = memo
		End Sub

	End Class

	''' <summary>
	''' 家族情報を拾う関数
	''' </summary>
	''' <param name="ccd">家族情報を取得する職員のＣＣコード</param>
	''' <param name="intSub">家族情報を取得する職員のサブコード</param>
	''' <returns>家族情報を格納したFamilyInfoインスタンス</returns>
	Public Function GetFamilyInfo(ccd As Long, intSub As Integer) As FamilyInfo
		' Returned unchanged when no row matches or the query fails; its getters turn the single
		' spaces into "" and BirthDay into 0.
		Dim result As FamilyInfo = New FamilyInfo(" ", " ", 0, " ")
		Dim cmdOracle As New OracleCommand()
		Dim odrReader As OracleDataReader
		Dim strSql As String = ""

		strSql &= "SELECT "
		' NVL replaces NULL with a space or 0, so the CStr and CInt calls below never receive
		' DBNull.
		strSql &= "     NVL(NM3, ' ') AS NM3 "
		strSql &= "    ,NVL(NM, ' ') AS NM "
		strSql &= "    ,NVL(VALUE1, 0) AS VALUE1 "
		strSql &= "    ,NVL(NM2, ' ') AS NM2 "
		strSql &= "FROM "
		strSql &= "    KMFSUB "
		strSql &= "WHERE "
		strSql &= "    KAISYA = " & gintIni会社
		strSql &= "AND CCD = " & ccd
		strSql &= "AND MAIN = " & C_FAMILY_MAIN
		strSql &= "AND SUB = " & intSub

		Try
			With cmdOracle
				.CommandText = strSql
				.Connection = mcnnMate
			End With
			odrReader = cmdOracle.ExecuteReader()

			With odrReader
				If .HasRows Then
					If .Read() Then
						' Only the first row is read; the argument order maps NM3 to Zokugara, NM
						' to Name, VALUE1 to BirthDay and NM2 to Memo, which matches how
						' CommitFamilyInfo stores them.
						result = New FamilyInfo(CStr(.Item("NM3")), CStr(.Item("NM")), CInt(.Item("VALUE1")), CStr(.Item("NM2")))
					End If
				End If
				.Close()
			End With

		Catch ex As Exception
			mobjCommDB.psbログ出力ERR(gstrPGMID, strSql, Nothing)
		End Try


		Return result
	End Function

	''' <summary>
	''' 保有状況を拾う関数
	''' </summary>
	''' <param name="ccd">保有状況を取得する職員のＣＣコード</param>
	''' <param name="intSub">保有状況を取得する職員のサブコード</param>
	''' <returns>保有状況を格納した数値</returns>
	Public Function GetHoyuInfo(ccd As Long, intSub As Integer) As Integer
		' Returns VALUE1 of the main code 1 row, or 0 when the row is missing or the query fails,
		' so a missing row and a stored 0 look the same. If CommitFreeData wrote that sub code
		' under main code 1, the result is 1.
		Dim result As Integer = 0
		Dim cmdOracle As New OracleCommand()
		Dim odrReader As OracleDataReader
		Dim strSql As String = ""

		strSql = ""
		strSql = strSql & "SELECT "
		strSql = strSql & "    NVL(VALUE1, 0) AS VALUE1 "
		strSql = strSql & "FROM "
		strSql = strSql & "    KMFSUB "
		strSql = strSql & "WHERE "
		strSql = strSql & "    KAISYA = " & gintIni会社
		strSql = strSql & "AND CCD = " & ccd
		strSql = strSql & "AND MAIN = " & C_HOYU_MAIN
		strSql = strSql & "AND SUB = " & intSub


		Try
			With cmdOracle
				.CommandText = strSql
				.Connection = mcnnMate
			End With
			odrReader = cmdOracle.ExecuteReader()

			With odrReader
				If .HasRows Then
					If .Read() Then
						result = CInt(.Item("VALUE1"))
					End If
				End If
				.Close()
			End With

		Catch ex As Exception
			mobjCommDB.psbログ出力ERR(gstrPGMID, strSql, Nothing)
		End Try

		Return result
	End Function

#End Region

End Class
