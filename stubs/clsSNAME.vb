' Stand-in for the maker's generic name/parameter master class (clsSNAME, table SNAME); works on the SQLite stand-in through Oracle.DataAccess.Client.
Imports Oracle.DataAccess.Client

Namespace Global.clsSNAME

    Public Class mclsSNAME

        ' その他名称 1行分
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mstrNM As String
            Public mdecVALUE1 As Decimal
            Public mdecVALUE2 As Decimal
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mudtSNAME() As Data

        ' fncSname_Check / fncSNAME_DataTable_Get_Main / FncSubValue1_Get / fncその他名複数_get のキー
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mintFromMain As Integer
        Public mintToMain As Integer
        Public mlngFromSub As Long
        Public mlngToSub As Long

        Public mstrSname_Name As String = ""

        Private Const C_SELECT As String = "SELECT KAISYA, MAIN, SUB, NVL(NM,' ') AS NM, NVL(VALUE1,0) AS VALUE1, NVL(VALUE2,0) AS VALUE2 FROM SNAME "

        Public Sub New()
            subその他名_Clear_All()
        End Sub

        ' バッファを空の1行にする
        Public Sub subその他名_Clear_All()
            ReDim mudtSNAME(0)
            mudtSNAME(0).mstrNM = ""
        End Sub

        ' キー mudtSNAME(0) の会社・MAIN・SUB で1行読む
        Public Function fncその他名_get() As Boolean
            Dim lst = fncSelect(C_SELECT & "WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                                New OracleParameter("KAISYA", mudtSNAME(0).mintKAISYA),
                                New OracleParameter("MAIN", mudtSNAME(0).mintMAIN),
                                New OracleParameter("SUB", mudtSNAME(0).mlngSUB))
            If lst Is Nothing OrElse lst.Count = 0 Then Return False
            mudtSNAME(0) = lst(0)
            Return True
        End Function

        ' 名称チェック (mintKaisya, mintMain, mlngSub) → mstrSname_Name ("" は未登録)
        Public Function fncSname_Check() As Boolean
            mstrSname_Name = ""
            Dim lst = fncSelect(C_SELECT & "WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                                New OracleParameter("KAISYA", mintKaisya),
                                New OracleParameter("MAIN", mintMain),
                                New OracleParameter("SUB", mlngSub))
            If lst Is Nothing OrElse lst.Count = 0 Then Return False
            mstrSname_Name = lst(0).mstrNM
            Return True
        End Function

        ' MAIN・SUB の範囲で複数行 → mudtSNAME(0..件数-1)
        Public Function fncその他名複数_get() As Boolean
            Dim lst = fncSelect(C_SELECT & "WHERE KAISYA = :KAISYA AND MAIN BETWEEN :FMAIN AND :TMAIN AND SUB BETWEEN :FSUB AND :TSUB ORDER BY MAIN, SUB",
                                New OracleParameter("KAISYA", mintKaisya),
                                New OracleParameter("FMAIN", mintFromMain),
                                New OracleParameter("TMAIN", mintToMain),
                                New OracleParameter("FSUB", mlngFromSub),
                                New OracleParameter("TSUB", mlngToSub))
            If lst Is Nothing OrElse lst.Count = 0 Then
                subその他名_Clear_All()
                Return False
            End If
            mudtSNAME = lst.ToArray()
            Return True
        End Function

        ' (mintKaisya, mintMain) の全行を呼び出し側の表 (CD, NM, VALUE1, VALUE2) へ。blnClear=True で先に表を空にする
        Public Function fncSNAME_DataTable_Get_Main(ByVal dtb As DataTable, ByVal blnClear As Boolean) As Boolean
            Dim lst = fncSelect(C_SELECT & "WHERE KAISYA = :KAISYA AND MAIN = :MAIN ORDER BY SUB",
                                New OracleParameter("KAISYA", mintKaisya),
                                New OracleParameter("MAIN", mintMain))
            If lst Is Nothing Then Return False
            If blnClear Then dtb.Clear()
            For Each d In lst
                Dim dr As DataRow = dtb.NewRow()
                dr("CD") = CInt(d.mlngSUB)
                dr("NM") = d.mstrNM
                dr("VALUE1") = CInt(d.mdecVALUE1)
                dr("VALUE2") = CInt(d.mdecVALUE2)
                dtb.Rows.Add(dr)
            Next
            Return lst.Count > 0
        End Function

        ' (mintKaisya, intMain) の SUB と VALUE1 を呼び出し側の表 (SUB, VALUE1) へ
        Public Function FncSubValue1_Get(ByVal dtb As DataTable, ByVal intMain As Integer) As Boolean
            Dim lst = fncSelect(C_SELECT & "WHERE KAISYA = :KAISYA AND MAIN = :MAIN ORDER BY SUB",
                                New OracleParameter("KAISYA", mintKaisya),
                                New OracleParameter("MAIN", intMain))
            If lst Is Nothing Then Return False
            For Each d In lst
                Dim dr As DataRow = dtb.NewRow()
                dr("SUB") = CInt(d.mlngSUB)
                dr("VALUE1") = CInt(d.mdecVALUE1)
                dtb.Rows.Add(dr)
            Next
            Return lst.Count > 0
        End Function

        ' SELECT を実行して行を Data に詰める (エラー時は Nothing)
        Private Function fncSelect(ByVal strSql As String, ByVal ParamArray prms() As OracleParameter) As List(Of Data)
            Dim lst As New List(Of Data)
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                For Each p In prms
                    cmd.Parameters.Add(p)
                Next
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    While odr.Read()
                        Dim d As New Data
                        d.mintKAISYA = CInt(odr("KAISYA"))
                        d.mintMAIN = CInt(odr("MAIN"))
                        d.mlngSUB = CLng(odr("SUB"))
                        d.mstrNM = CStr(odr("NM"))
                        d.mdecVALUE1 = CDec(odr("VALUE1"))
                        d.mdecVALUE2 = CDec(odr("VALUE2"))
                        lst.Add(d)
                    End While
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsSNAME", strSql, ex)
                Return Nothing
            End Try
            Return lst
        End Function

    End Class

End Namespace
