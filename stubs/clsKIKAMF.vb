' Stand-in for the maker's campaign master class (clsKIKAMF, table KIKAMF); works on the SQLite stand-in through Oracle.DataAccess.Client.
Imports Oracle.DataAccess.Client

Namespace Global.clsKIKAMF

    Public Class mclsKIKAMF

        ' 企画 1行分
        Public Structure Data
            Public mstrNM As String
            Public mintSTRDATE As Integer
            Public mintENDDATE As Integer
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mintTenpo As Integer
        Public mudtKIKAMF() As Data

        Public Sub New()
            sub顧客企画_Clear_All()
        End Sub

        Public Sub sub顧客企画_Clear_All()
            mintKaisya = 0
            mintCd = 0
            mintTenpo = 0
            ReDim mudtKIKAMF(0)
            mudtKIKAMF(0).mstrNM = ""
        End Sub

        ' (mintKaisya, mintTenpo, mintCd) の企画を mudtKIKAMF へ。intKensu は最終添字 (件数-1、無しは -1)
        Public Function fncKIKAMF_Select(ByRef intKensu As Integer) As Boolean
            Const strSql As String = "SELECT NVL(NM,' ') AS NM, NVL(STRDATE,0) AS STRDATE, NVL(ENDDATE,0) AS ENDDATE FROM KIKAMF WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND CD = :CD ORDER BY STRDATE"
            Dim lst As New List(Of Data)
            intKensu = -1
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKaisya))
                cmd.Parameters.Add(New OracleParameter("TENPO", mintTenpo))
                cmd.Parameters.Add(New OracleParameter("CD", mintCd))
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    While odr.Read()
                        Dim d As New Data
                        d.mstrNM = CStr(odr("NM"))
                        d.mintSTRDATE = CInt(odr("STRDATE"))
                        d.mintENDDATE = CInt(odr("ENDDATE"))
                        lst.Add(d)
                    End While
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsKIKAMF", strSql, ex)
                Return False
            End Try
            If lst.Count = 0 Then Return False
            mudtKIKAMF = lst.ToArray()
            intKensu = lst.Count - 1
            Return True
        End Function

    End Class

End Namespace
