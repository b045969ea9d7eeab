' Stand-in for the maker's store master class (clsTENPO, table TENPO); works on the SQLite stand-in through Oracle.DataAccess.Client.
Imports Oracle.DataAccess.Client

Namespace Global.clsTENPO

    Public Class mclsTENPO

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mintCD As Integer

        Private mstrNM As String = ""

        ' 店舗名 (fncTENPO_Check の結果、未登録は "")
        Public Function mstrTENPO_Name() As String
            Return mstrNM
        End Function

        ' (mintKAISYA, mintCD) の店舗があるか。名称を mstrTENPO_Name に
        Public Function fncTENPO_Check() As Boolean
            Const strSql As String = "SELECT NVL(NM,' ') AS NM FROM TENPO WHERE KAISYA = :KAISYA AND CD = :CD"
            mstrNM = ""
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKAISYA))
                cmd.Parameters.Add(New OracleParameter("CD", mintCD))
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    If Not odr.Read() Then Return False
                    mstrNM = CStr(odr("NM"))
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsTENPO", strSql, ex)
                Return False
            End Try
            Return True
        End Function

    End Class

End Namespace
