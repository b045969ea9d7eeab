' Stand-in for the maker's customer-master DB class (clsKMF); works on the SQLite stand-in through Oracle.DataAccess.Client.
Option Strict On
Imports System.Reflection
Imports Oracle.DataAccess.Client

Namespace Global.clsKMF

    ''' <summary>
    ''' 顧客マスター(KMF)
    ''' </summary>
    Public Class mclsKMF

        ''' <summary>KMF 1行。フィールド名から接頭辞(mint/mlng/mstr/mdec)を除いたものが列名。</summary>
        Public Structure Data
            Public mintKAISYA As Integer        '会社
            Public mlngCD As Long               '履歴コード
            Public mlngCCD As Long              '顧客コード
            Public mstrNM As String             '顧客名
            Public mstrKANA As String           'カナ名
            Public mstrTEL As String            '電話番号
            Public mstrKEITAI As String         '携帯番号
            Public mstrFAX As String            'FAX番号
            Public mstrMAIL As String           'メールアドレス
            Public mstrMAIL1 As String          'メールアドレス１
            Public mstrZIPCD As String          '郵便番号
            Public mstrADDR1 As String          '住所１
            Public mstrADDR2 As String          '住所２
            Public mstrADDR3 As String          '住所３
            Public mlngOYACD As Long            '親番号
            Public mintTENPO As Integer         '加入店
            Public mintTANTO As Integer         '担当者
            Public mlngSYOKAISYA As Long        '紹介者
            Public mintNYUKAI As Integer        '入会日
            Public mintSEX As Integer           '性別
            Public mintMARR As Integer          '結婚
            Public mintTYMD As Integer          '生年月日
            Public mintSYKGYO As Integer        '職業
            Public mintCHIKU As Integer         '地区
            Public mintRANK As Integer          'ランク
            Public mintSKUBN1 As Integer
            Public mintSKUBN2 As Integer
            Public mintSKUBN3 As Integer
            Public mintSKUBN4 As Integer
            Public mintSKUBN5 As Integer
            Public mintSKUBN6 As Integer
            Public mintMEIFLG As Integer        '買上履歴集計
            Public mintDMFLG As Integer         'DM送付
            Public mintMAILFLG As Integer       'メール送付
            Public mintBKKUBN As Integer        '売価区分
            Public mintKAKFLG As Integer        '売掛(0=売掛)
            Public mlngUOYACD As Long           '売掛親コード
            Public mdecGENDO As Decimal         '限度額
            Public mintSIME1 As Integer
            Public mintSITE1 As Integer
            Public mintSIME2 As Integer
            Public mintSITE2 As Integer
            Public mintSIME3 As Integer
            Public mintSITE3 As Integer
            Public mintSIME4 As Integer
            Public mintSITE4 As Integer
            Public mintKYAKUKUBN As Integer     '得意先区分
            Public mintUDATE As Integer         '最終買上日
            Public mintPDATE As Integer         '最終ポイント更新日
            Public mintPOINT As Integer         '最終ポイント
            Public mstrMEMO As String           '備考
            Public mintPTIME As Integer         '最終ポイント時間
            Public mintDELDATE As Integer       '削除日(0=有効)
            Public mintPRANK As Integer         'ポイントランク
            Public mdecURIZAN As Decimal        '売掛残高
            Public mintSETDATE As Integer       '登録日
            Public mstrMEMO2 As String          'メモ2
            Public mintKFLG As Integer          '顧客区分
            Public mintNBRITU As Integer        '売上値引率
            Public mintHENDATE As Integer       '変更日
            Public mintKOSDATE As Integer       '更新日
            Public mintKOSTIME As Integer       '更新時刻
            Public mintTNMTNO As Integer        '端末番号
            Public mstrPGMID As String          '処理名
            Public mintYukoDate As Integer      '有効日
            Public mstrPID As String
            Public mstrPASSWORD As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mudtKMF() As Data = {CType(modレコード.fnc空レコード(GetType(Data)), Data)}
        Public mbln有効(64) As Boolean          '項目使用フラグ(列番号順)

        Public mintKaisya As Integer            'fncKmf_Check2 / FncKokyaku_Last_CD のキー
        Public mlngCd As Long                   'fncKmf_Check2 のキー(履歴コード、無ければ顧客コード)
        Public mlngCCd As Long                  'FncKokyaku_Last_CD の結果(最終顧客コード)
        Public mlngTANTO As Long                '処理担当者

        Private mstrName As String = ""

        ''' <summary>fncKmf_Check2 で見つかった顧客名(無ければ "")</summary>
        Public ReadOnly Property mstrKmf_Name() As String
            Get
                Return mstrName
            End Get
        End Property

        ''' <summary>顧客データクラスクリア処理(項目使用フラグはそのまま)</summary>
        Public Sub sub顧客_Clear_All()
            mudtKMF = New Data() {CType(modレコード.fnc空レコード(GetType(Data)), Data)}
        End Sub

        ''' <summary>mudtKMF(0) の会社・顧客コードで KMF を読み全項目をセット。無い時はバッファを変えず False。</summary>
        Public Function fnc顧客_get2() As Boolean
            Dim strSql As String = "SELECT * FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD"
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mudtKMF(0).mintKAISYA))
                cmd.Parameters.Add(New OracleParameter("CCD", mudtKMF(0).mlngCCD))
                Dim rdr As OracleDataReader = cmd.ExecuteReader()
                Dim blnFound As Boolean = rdr.Read()
                If blnFound Then mudtKMF(0) = CType(modレコード.fnc行読込(rdr, GetType(Data)), Data)
                rdr.Close()
                Return blnFound
            Catch ex As Exception
                subエラー(strSql, ex)
                Return False
            End Try
        End Function

        ''' <summary>会社 mintKaisya・コード mlngCd の顧客名を mstrKmf_Name へ(履歴コード優先、次に顧客コード、有効行優先)。</summary>
        Public Function fncKmf_Check2() As Boolean
            Dim strSql As String = "SELECT NVL(NM,' ') AS NM FROM KMF WHERE KAISYA = :KAISYA AND (CD = :CD OR CCD = :CD)" &
                " ORDER BY CASE WHEN CD = :CD THEN 0 ELSE 1 END, CASE WHEN DELDATE = 0 THEN 0 ELSE 1 END, CCD"
            mstrName = ""
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                cmd.Parameters.Add(New OracleParameter("CD", mlngCd))
                Dim rdr As OracleDataReader = cmd.ExecuteReader()
                Dim blnFound As Boolean = rdr.Read()
                If blnFound Then mstrName = CStr(rdr("NM"))
                rdr.Close()
                Return blnFound
            Catch ex As Exception
                subエラー(strSql, ex)
                Return False
            End Try
        End Function

        ''' <summary>会社 mintKaisya の最大顧客コードを mlngCCd へ(顧客が無ければ 0)。</summary>
        Public Function FncKokyaku_Last_CD() As Boolean
            Dim strSql As String = "SELECT NVL(MAX(CCD),0) FROM KMF WHERE KAISYA = :KAISYA"
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                mlngCCd = CLng(cmd.ExecuteScalar())
                Return True
            Catch ex As Exception
                subエラー(strSql, ex)
                Return False
            End Try
        End Function

        ''' <summary>mudtKMF(0) を KMF へ追加。登録日・更新日時を押してバッファにも戻す。</summary>
        Public Function fnc顧客_新規() As Boolean
            mobjcommDB.pfcGetSysdate()
            mudtKMF(0).mintSETDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintHENDATE = 0
            mudtKMF(0).mintKOSDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintKOSTIME = mobjcommDB.mintSYSDATE_Time
            Return fnc実行(modレコード.fncINSERT("KMF", mudtKMF(0), mcnnMate)) = 1
        End Function

        ''' <summary>mudtKMF(0) で会社・顧客コードの KMF 行を更新(履歴コード・削除日も)。変更日・更新日時を押す。</summary>
        Public Function fnc顧客_変更() As Boolean
            mobjcommDB.pfcGetSysdate()
            mudtKMF(0).mintHENDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintKOSDATE = mobjcommDB.mintSYSDATE
            mudtKMF(0).mintKOSTIME = mobjcommDB.mintSYSDATE_Time
            Return fnc実行(modレコード.fncUPDATE("KMF", mudtKMF(0), {"KAISYA", "CCD"}, mcnnMate)) > 0
        End Function

        ''' <summary>mudtKMF(0) の会社・顧客コードの KMF 行を物理削除し、その検索用コピー(SKMF)も消す。</summary>
        Public Function Fnc消去処理() As Boolean
            Dim cmd As New OracleCommand("DELETE FROM KMF WHERE KAISYA = :KAISYA AND CCD = :CCD", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("KAISYA", mudtKMF(0).mintKAISYA))
            cmd.Parameters.Add(New OracleParameter("CCD", mudtKMF(0).mlngCCD))
            If fnc実行(cmd) <= 0 Then Return False
            cmd.CommandText = "DELETE FROM SKMF WHERE KAISYA = :KAISYA AND CCD = :CCD"
            Return fnc実行(cmd) >= 0
        End Function

        ' 更新系 SQL を実行して件数を返す(エラー時 -1)
        Private Function fnc実行(cmd As OracleCommand) As Integer
            Try
                Return cmd.ExecuteNonQuery()
            Catch ex As Exception
                subエラー(cmd.CommandText, ex)
                Return -1
            End Try
        End Function

        Private Sub subエラー(strSql As String, ex As Exception)
            If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsKMF", strSql & " : " & ex.Message, Nothing)
        End Sub

    End Class

    ''' <summary>
    ''' KMF/SKMF の構造体と表の行の受け渡し(構造体のフィールド名から接頭辞4文字を除いたものが列名)
    ''' </summary>
    Friend Module modレコード

        Friend Function fnc列名(fi As FieldInfo) As String
            Return fi.Name.Substring(4).ToUpperInvariant()
        End Function

        ''' <summary>文字列項目を "" にした空の構造体</summary>
        Friend Function fnc空レコード(typ As Type) As ValueType
            Dim rec As ValueType = CType(Activator.CreateInstance(typ), ValueType)
            For Each fi As FieldInfo In typ.GetFields()
                If fi.FieldType Is GetType(String) Then fi.SetValue(rec, "")
            Next
            Return rec
        End Function

        ''' <summary>リーダーの現在行を構造体へ(NULL は 0 / "")</summary>
        Friend Function fnc行読込(rdr As OracleDataReader, typ As Type) As ValueType
            Dim rec As ValueType = fnc空レコード(typ)
            For Each fi As FieldInfo In typ.GetFields()
                Dim v As Object = rdr(fnc列名(fi))
                If Not TypeOf v Is DBNull Then fi.SetValue(rec, Convert.ChangeType(v, fi.FieldType))
            Next
            Return rec
        End Function

        ' 値をパラメータ用に(Nothing の文字列は "")
        Private Function fnc値(fi As FieldInfo, rec As ValueType) As Object
            Dim v As Object = fi.GetValue(rec)
            If fi.FieldType Is GetType(String) AndAlso v Is Nothing Then Return ""
            Return v
        End Function

        ''' <summary>構造体の全項目を INSERT する命令</summary>
        Friend Function fncINSERT(strTable As String, rec As ValueType, cnn As OracleConnection) As OracleCommand
            Dim cmd As New OracleCommand()
            Dim col As New List(Of String)
            For Each fi As FieldInfo In rec.GetType().GetFields()
                col.Add(fnc列名(fi))
                cmd.Parameters.Add(New OracleParameter(fnc列名(fi), fnc値(fi, rec)))
            Next
            cmd.CommandText = "INSERT INTO " & strTable & " (" & String.Join(", ", col) & ") VALUES (:" & String.Join(", :", col) & ")"
            cmd.Connection = cnn
            Return cmd
        End Function

        ''' <summary>キー列で1行を特定し、他の全項目を SET する UPDATE 命令</summary>
        Friend Function fncUPDATE(strTable As String, rec As ValueType, strKeys() As String, cnn As OracleConnection) As OracleCommand
            Dim cmd As New OracleCommand()
            Dim lstSet As New List(Of String)
            Dim lstKey As New List(Of String)
            For Each fi As FieldInfo In rec.GetType().GetFields()
                Dim strCol As String = fnc列名(fi)
                If Array.IndexOf(strKeys, strCol) >= 0 Then
                    lstKey.Add(strCol & " = :" & strCol)
                Else
                    lstSet.Add(strCol & " = :" & strCol)
                End If
                cmd.Parameters.Add(New OracleParameter(strCol, fnc値(fi, rec)))
            Next
            cmd.CommandText = "UPDATE " & strTable & " SET " & String.Join(", ", lstSet) & " WHERE " & String.Join(" AND ", lstKey)
            cmd.Connection = cnn
            Return cmd
        End Function

    End Module

End Namespace
