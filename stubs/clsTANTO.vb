' Stand-in for the maker's operator (staff) master class (clsTANTO, table TANTO); works on the SQLite stand-in through Oracle.DataAccess.Client.
Imports Oracle.DataAccess.Client

Namespace Global.clsTANTO

    Public Class mclsTANTO

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        Public mintKAISYA As Integer
        Public mlngCD As Long

        ' fncTANTO_Check の結果 (未登録は ""/0)
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer

        ' (mintKAISYA, mlngCD) の担当者があるか。名称・パスワード・レベルを読む
        Public Function fncTANTO_Check() As Boolean
            Const strSql As String = "SELECT NVL(NM,' ') AS NM, NVL(PASSWORD,0) AS PASSWORD, NVL(TLEVEL,0) AS TLEVEL FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD"
            mstrTANTO_Name = ""
            mintPassWord = 0
            mintLevel = 0
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintKAISYA))
                cmd.Parameters.Add(New OracleParameter("CD", mlngCD))
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    If Not odr.Read() Then Return False
                    mstrTANTO_Name = CStr(odr("NM"))
                    mintPassWord = CInt(odr("PASSWORD"))
                    mintLevel = CInt(odr("TLEVEL"))
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsTANTO", strSql, ex)
                Return False
            End Try
            Return True
        End Function

    End Class

End Namespace
