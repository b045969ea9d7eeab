' Stand-in for the maker's postcode master class (clsZIPMF, table ZIPMF); works on the SQLite stand-in through Oracle.DataAccess.Client.
Imports Oracle.DataAccess.Client

Namespace Global.clsZIPMF

    Public Class mclsZIPMF

        ' 郵便番号 1行分 (mintCD は 7桁の数値 1234567)
        Public Structure Data
            Public mintCD As Integer
            Public mstrNM1 As String
            Public mstrNM2 As String
        End Structure

        Public mcnnMate As OracleConnection
        Public mobjcommDB As clsCommDB.mclsCommDB

        ' 郵便番号マスタは会社に依らない (メイン画面は会社を設定しない)
        Public mintKAISYA As Integer
        Public mudtZIPMF() As Data

        Public Sub New()
            sub_Clear_All()
        End Sub

        Public Sub sub_Clear_All()
            ReDim mudtZIPMF(0)
            mudtZIPMF(0).mstrNM1 = ""
            mudtZIPMF(0).mstrNM2 = ""
        End Sub

        ' mudtZIPMF(0).mintCD の住所1・2 を mstrNM1/mstrNM2 へ。未登録は False (住所は "")
        Public Function fnc郵便番号_get() As Boolean
            Const strSql As String = "SELECT NVL(NM1,' ') AS NM1, NVL(NM2,' ') AS NM2 FROM ZIPMF WHERE CD = :CD"
            mudtZIPMF(0).mstrNM1 = ""
            mudtZIPMF(0).mstrNM2 = ""
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("CD", mudtZIPMF(0).mintCD))
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    If Not odr.Read() Then Return False
                    mudtZIPMF(0).mstrNM1 = CStr(odr("NM1"))
                    mudtZIPMF(0).mstrNM2 = CStr(odr("NM2"))
                End Using
            Catch ex As Exception
                If mobjcommDB IsNot Nothing Then mobjcommDB.psbログ出力ERR("clsZIPMF", strSql, ex)
                Return False
            End Try
            Return True
        End Function

    End Class

End Namespace
