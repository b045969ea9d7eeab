' Stand-in for the maker's customer search-copy DB class (clsSKMF); works on the SQLite stand-in through Oracle.DataAccess.Client.
Option Strict On
Imports Oracle.DataAccess.Client

Namespace Global.clsSKMF

    ''' <summary>
    ''' 顧客マスター検索用コピー(SKMF)。キーは会社・顧客コード・履歴コード。
    ''' </summary>
    Public Class mclsSKMF

        ' SKMF 1行: KMF の項目から最終ポイント・顧客区分・値引率を除き、削除フラグを加えたもの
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
            Public mstrMEMO As String           '備考
            Public mintPTIME As Integer         '最終ポイント時間
            Public mintDELDATE As Integer       '削除日(0=有効)
            Public mintPRANK As Integer         'ポイントランク
            Public mdecURIZAN As Decimal        '売掛残高
            Public mintSETDATE As Integer       '登録日
            Public mstrMEMO2 As String          'メモ2
            Public mintHENDATE As Integer       '変更日
            Public mintKOSDATE As Integer       '更新日
            Public mintKOSTIME As Integer       '更新時刻
            Public mintTNMTNO As Integer        '端末番号
            Public mstrPGMID As String          '処理名
            Public mintYukoDate As Integer      '有効日
            Public mstrPID As String
            Public mstrPASSWORD As String
            Public mintDELFLAG As Integer       '削除フラグ(0=有効,1=削除)
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mudtSKMF() As Data = {CType(clsKMF.modレコード.fnc空レコード(GetType(Data)), Data)}

        Public mintKaisya As Integer            'fncSKmf_Check のキー
        Public mlngCCD As Long
        Public mlngCD As Long

        ''' <summary>会社 mintKaisya・顧客コード mlngCCD・履歴コード mlngCD の SKMF 行があるか。</summary>
        Public Function fncSKmf_Check() As Boolean
            Dim strSql As String = "SELECT COUNT(*) FROM SKMF WHERE KAISYA = :KAISYA AND CCD = :CCD AND CD = :CD"
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                cmd.Parameters.Add(New OracleParameter("CCD", mlngCCD))
                cmd.Parameters.Add(New OracleParameter("CD", mlngCD))
                Return CLng(cmd.ExecuteScalar()) > 0
            Catch ex As Exception
                subエラー(strSql, ex)
                Return False
            End Try
        End Function

        ''' <summary>mudtSKMF(0) を SKMF へ追加。</summary>
        Public Function fncSKMF_新規() As Boolean
            Return fnc実行(clsKMF.modレコード.fncINSERT("SKMF", mudtSKMF(0), mcnnMate)) = 1
        End Function

        ''' <summary>mudtSKMF(0) で会社・顧客コード・履歴コードの SKMF 行を更新。</summary>
        Public Function fncSKMF_変更() As Boolean
            Return fnc実行(clsKMF.modレコード.fncUPDATE("SKMF", mudtSKMF(0), {"KAISYA", "CCD", "CD"}, mcnnMate)) > 0
        End Function

        Private Function fnc実行(cmd As OracleCommand) As Integer
            Try
                Return cmd.ExecuteNonQuery()
            Catch ex As Exception
                subエラー(cmd.CommandText, ex)
                Return -1
            End Try
        End Function

        Private Sub subエラー(strSql As String, ex As Exception)
            If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsSKMF", strSql & " : " & ex.Message, Nothing)
        End Sub

    End Class

End Namespace
