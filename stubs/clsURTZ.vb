' Stand-in for the maker's sales/point history writer (clsURTZ); writes URTZ rows through Oracle.DataAccess.Client inside the caller's transaction.
Option Strict On
Imports Oracle.DataAccess.Client

Namespace Global.clsURTZ

    ''' <summary>
    ''' 売上履歴(URTZ)・売上合計履歴(URTZ_GOKEI_RIREKI)の書込み。呼出し側の mtrnOracle の中で書き、コミットもロールバックもしない。
    ''' 失敗した時は False を返す。
    ''' </summary>
    Public Class ClsURTZ

        ''' <summary>伝票キー</summary>
        Public Structure KeyData
            Public intS_DATE As Integer     '営業日
            Public intTENPO As Integer      '店舗
            Public intREGNO As Integer      'レジ(端末)
            Public intKUBN As Integer       '区分(28=ポイント調整)
            Public lngKYAKU As Long         '履歴コード
            Public lngCCD As Long           '顧客コード
            Public intDDATE As Integer      '伝票日付
            Public intDENP As Integer       '伝票番号
        End Structure

        ''' <summary>明細行</summary>
        Public Structure TData
            Public intKYKSO As Integer      '客層
            Public intUTIME As Integer      '時刻
            Public intDKUBN As Integer      '明細区分
            Public DecDATA1 As Decimal      '旧ポイント
            Public DecDATA5 As Decimal      '新ポイント
            Public DecDATA7 As Decimal      '差
        End Structure

        Public mintKaisya As Integer
        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB
        Public mobjKMF As New clsKMF.mclsKMF
        Public mtrnOracle As OracleTransaction

        Public mintSysDate As Integer
        Public mintSysTime As Integer
        Public mintMoniterSEQ As Integer        '売上合計履歴枝番
        Public mintM_udt_Max As Integer
        Public mintMB_udt_Max As Integer
        Public mintT_udt_Max As Integer
        Public mudtKey As KeyData
        Public mudtT() As TData
        Public mlngTANTO As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        Private mlstCmd As New List(Of OracleCommand)     '書込み待ちの SQL

        ''' <summary>旧顧客コードの売上履歴を新しい履歴コード・顧客コードへ付け替える。</summary>
        Public Function Fnc売上顧客変更_Main(lngKYAKU As Long, lngCCD As Long, lngOldCCD As Long) As Boolean
            For Each strTable As String In {"URTZ", "URTZ_GOKEI_RIREKI"}
                Dim cmd As OracleCommand = fnc命令("UPDATE " & strTable & " SET KYAKU = :KYAKU, CCD = :CCD WHERE KAISYA = :KAISYA AND CCD = :OLDCCD")
                subP(cmd, "KYAKU", lngKYAKU)
                subP(cmd, "CCD", lngCCD)
                subP(cmd, "KAISYA", mintKaisya)
                subP(cmd, "OLDCCD", lngOldCCD)
                mlstCmd.Add(cmd)
            Next
            Return FncSQL_Write_Exec()
        End Function

        ''' <summary>mudtKey と mudtT(intIdx) の URTZ 追加 SQL を作って書込み待ちにする。</summary>
        Public Sub subMakeSQL_Insert_T(intIdx As Integer)
            Dim cmd As OracleCommand = fnc命令("INSERT INTO URTZ (KAISYA, S_DATE, TENPO, REGNO, DENP, GYO, KUBN, DKUBN, DDATE, KYAKU, CCD, KYKSO, UTIME," &
                " DATA1, DATA5, DATA7, TANTO, MONITERSEQ, KOSDATE, KOSTIME, TNMTNO, PGMID)" &
                " VALUES (:KAISYA, :S_DATE, :TENPO, :REGNO, :DENP, :GYO, :KUBN, :DKUBN, :DDATE, :KYAKU, :CCD, :KYKSO, :UTIME," &
                " :DATA1, :DATA5, :DATA7, :TANTO, :MONITERSEQ, :KOSDATE, :KOSTIME, :TNMTNO, :PGMID)")
            sub伝票キー(cmd)
            subP(cmd, "DDATE", mudtKey.intDDATE)
            subP(cmd, "GYO", intIdx)
            With mudtT(intIdx)
                subP(cmd, "DKUBN", .intDKUBN)
                subP(cmd, "KYKSO", .intKYKSO)
                subP(cmd, "UTIME", .intUTIME)
                subP(cmd, "DATA1", .DecDATA1)
                subP(cmd, "DATA5", .DecDATA5)
                subP(cmd, "DATA7", .DecDATA7)
            End With
            subP(cmd, "TANTO", mlngTANTO)
            subP(cmd, "MONITERSEQ", mintMoniterSEQ)
            mlstCmd.Add(cmd)
        End Sub

        ''' <summary>書込み待ちの SQL を mtrnOracle の中で実行する。</summary>
        Public Function FncSQL_Write_Exec() As Boolean
            Dim cmd As OracleCommand = Nothing
            Try
                For Each cmd In mlstCmd
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR(mstrPGMID, cmd.CommandText & " : " & ex.Message, Nothing)
                Return False
            Finally
                mlstCmd.Clear()
            End Try
        End Function

        ''' <summary>明細 intFrom～intTo のポイント増減を売上合計履歴へ書く(枝番は mintMoniterSEQ から)。</summary>
        Public Function Fnc売上合計履歴_Write_Syori(intFrom As Integer, intTo As Integer) As Boolean
            For i As Integer = intFrom To intTo
                Dim cmd As OracleCommand = fnc命令("INSERT INTO URTZ_GOKEI_RIREKI (KAISYA, KYAKU, CCD, S_DATE, MONITERSEQ, TENPO, REGNO, DENP, KUBN," &
                    " OLD_POINT, NEW_POINT, SA_POINT, KOSDATE, KOSTIME, TNMTNO, PGMID)" &
                    " VALUES (:KAISYA, :KYAKU, :CCD, :S_DATE, :MONITERSEQ, :TENPO, :REGNO, :DENP, :KUBN," &
                    " :OLD_POINT, :NEW_POINT, :SA_POINT, :KOSDATE, :KOSTIME, :TNMTNO, :PGMID)")
                sub伝票キー(cmd)
                subP(cmd, "MONITERSEQ", mintMoniterSEQ + i - intFrom)
                subP(cmd, "OLD_POINT", mudtT(i).DecDATA1)
                subP(cmd, "NEW_POINT", mudtT(i).DecDATA5)
                subP(cmd, "SA_POINT", mudtT(i).DecDATA7)
                mlstCmd.Add(cmd)
            Next
            Return FncSQL_Write_Exec()
        End Function

        Private Function fnc命令(strSql As String) As OracleCommand
            Dim cmd As New OracleCommand(strSql, mcnnMate)
            cmd.Transaction = mtrnOracle
            Return cmd
        End Function

        ' 伝票キーと更新情報のパラメータ
        Private Sub sub伝票キー(cmd As OracleCommand)
            With mudtKey
                subP(cmd, "KAISYA", mintKaisya)
                subP(cmd, "S_DATE", .intS_DATE)
                subP(cmd, "TENPO", .intTENPO)
                subP(cmd, "REGNO", .intREGNO)
                subP(cmd, "DENP", .intDENP)
                subP(cmd, "KUBN", .intKUBN)
                subP(cmd, "KYAKU", .lngKYAKU)
                subP(cmd, "CCD", .lngCCD)
            End With
            subP(cmd, "KOSDATE", mintSysDate)
            subP(cmd, "KOSTIME", mintSysTime)
            subP(cmd, "TNMTNO", mintTNMTNO)
            subP(cmd, "PGMID", mstrPGMID)
        End Sub

        Private Sub subP(cmd As OracleCommand, strName As String, objValue As Object)
            cmd.Parameters.Add(New OracleParameter(strName, objValue))
        End Sub

    End Class

End Namespace
