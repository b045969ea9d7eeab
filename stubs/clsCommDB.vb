' Stand-in for the maker's common library (clsCommDB): settings file, database open (SQLite stand-in, created from the
' shipped schema when missing), system date, message texts, error log and the slip/monitor sequences.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml.Serialization
Imports Oracle.DataAccess.Client

Namespace Global.clsCommDB

    ''' <summary>共通設定ファイル（INI\初期設定.xml）の内容。要素名はメンバ名のまま</summary>
    Public Class 初期設定
        Public Xml会社 As String = "1"
        Public Xml店舗 As String = "1"
        Public Xml名称 As String = ""
        Public Xml端末 As String = "1"
        Public Xml端末名称 As String = ""
        Public Xml担当者 As String = "0"
        Public Xml複数起動 As String = "0"
        Public Xmlオラクル As String = "DB\H1001AFT.db"
        Public XmlCSV_READ_PATH As String = ""
        Public XmlCSV_READ_PATHLast As String = ""
        Public XmlCSV_READ_Last As String = "0"
        Public XmlCSV_WRITE_PATH As String = "CSV"
        Public XmlCSV_WRITE_PATHLast As String = ""
        Public XmlCSV_WRITE_Last As String = "0"
        Public XmlEXCEL_PATH As String = ""
        Public XmlPDF_PATH As String = ""
        Public XmlLOG_PATH As String = "LOG"
        Public XmlLOG As String = ""
        Public Xml端末Level As String = "0"
        Public Xml担当Level As String = "0"
        Public XmlメンテMode As String = "0"
        Public Xml実行チェック As String = "True"
        Public XmlSuperPassWord As String = "0"
        Public XmlPrintNo As String = "0"
        Public Xml検索 As String = "0"
        Public Xml処理店舗 As String = "1"
    End Class

    ''' <summary>共通 DB オブジェクト</summary>
    Public Class mclsCommDB
        Public Const C_設定ファイル As String = "\INI\初期設定.xml"
        Public Const C_スキーマファイル As String = "\DB\H1001AFT.sql"

        Public mcnnMate As New OracleConnection
        Public mstrPATH As String = ""
        Public mstrSYSTEM_DIR As String = ""
        Public gintSYS_TYPE As Integer = 0
        Public Xml初期設定 As 初期設定
        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""
        Public mintUritzSEQ_999 As Integer
        Public mintUritzSEQ_888 As Integer

        ''' <summary>共通開始：設定ファイルを読む</summary>
        Public Function pfc共通開始(ByVal objCaller As Object) As Boolean
            Try
                mstrSYSTEM_DIR = mstrPATH
                Using sr As New StreamReader(fncPath(mstrPATH & C_設定ファイル))
                    Xml初期設定 = CType(New XmlSerializer(GetType(初期設定)).Deserialize(sr), 初期設定)
                End Using
                Return True
            Catch ex As Exception
                Xml初期設定 = New 初期設定
                psbログ出力ERR("clsCommDB", "設定ファイルを読めません: " & mstrPATH & C_設定ファイル, ex)
                Return False
            End Try
        End Function

        ''' <summary>共通終了：設定ファイルを書き戻す</summary>
        Public Sub psb共通終了()
            Try
                Dim strFile As String = fncPath(mstrPATH & C_設定ファイル)
                Directory.CreateDirectory(Path.GetDirectoryName(strFile))
                Using sw As New StreamWriter(strFile, False)
                    Call New XmlSerializer(GetType(初期設定)).Serialize(sw, Xml初期設定)
                End Using
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", "設定ファイルを書けません: " & mstrPATH & C_設定ファイル, ex)
            End Try
        End Sub

        ''' <summary>DB 接続：Xmlオラクル のファイルを開く。無ければスキーマファイルから作る</summary>
        Public Function pfcDBOpen() As Boolean
            Dim strDB As String = fncPath(Xml初期設定.Xmlオラクル)
            If Not Path.IsPathRooted(strDB) Then strDB = fncPath(mstrPATH & "\" & Xml初期設定.Xmlオラクル)
            Dim bln新規 As Boolean = Not File.Exists(strDB)
            Try
                If bln新規 Then Directory.CreateDirectory(Path.GetDirectoryName(strDB))
                mcnnMate = New OracleConnection("Data Source=" & strDB & ";Version=3")
                mcnnMate.Open()
                If bln新規 Then subスキーマ作成()
                Return True
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", "データベースを開けません: " & strDB, ex)
                mcnnMate.Close()
                If bln新規 AndAlso File.Exists(strDB) Then File.Delete(strDB)
                Return False
            End Try
        End Function

        ''' <summary>スキーマファイルの文を順に実行する（行末の ; で区切る）</summary>
        Private Sub subスキーマ作成()
            Dim strText As String = File.ReadAllText(fncPath(mstrPATH & C_スキーマファイル))
            Dim trn As OracleTransaction = mcnnMate.BeginTransaction()
            Try
                For Each strSql As String In Regex.Split(strText, ";[ \t]*\r?\n|;[ \t]*$")
                    If Regex.Replace(strSql, "--[^\n]*", "").Trim() = "" Then Continue For
                    Call New OracleCommand(strSql, mcnnMate).ExecuteNonQuery()
                Next
                trn.Commit()
            Catch
                trn.Rollback()
                Throw
            End Try
        End Sub

        ''' <summary>システム日付（yyyyMMdd）と時刻（HHmmss）</summary>
        Public Function pfcGetSysdate() As Boolean
            Dim dtm As DateTime = Now
            mintSYSDATE = CInt(dtm.ToString("yyyyMMdd"))
            mintSYSDATE_Time = CInt(dtm.ToString("HHmmss"))
            Return True
        End Function

        ''' <summary>伝票番号の採番（SEQ 999）</summary>
        Public Function pfcGetUriitzSEQ_999() As Boolean
            Return fncSEQ(999, mintUritzSEQ_999)
        End Function

        ''' <summary>売上合計履歴枝番の採番（SEQ 888）</summary>
        Public Function pfcGetUritzSEQ_888() As Boolean
            Return fncSEQ(888, mintUritzSEQ_888)
        End Function

        Private Function fncSEQ(ByVal intSEQNO As Integer, ByRef intValue As Integer) As Boolean
            Dim strSql As String = "UPDATE SEQMF SET VALUE = VALUE + 1 WHERE KAISYA = :KAISYA AND SEQNO = :SEQNO"
            Try
                Dim cmd As New OracleCommand(strSql, mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", CInt(Xml初期設定.Xml会社)))
                cmd.Parameters.Add(New OracleParameter("SEQNO", intSEQNO))
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO SEQMF (KAISYA, SEQNO, VALUE) VALUES (:KAISYA, :SEQNO, 1)"
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = "SELECT VALUE FROM SEQMF WHERE KAISYA = :KAISYA AND SEQNO = :SEQNO"
                intValue = CInt(cmd.ExecuteScalar())
                Return True
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", strSql, ex)
                Return False
            End Try
        End Function

        ''' <summary>メッセージ取得：mstrMsg_1 / mstrMsg_2（122 番台は「前文 + コード + 後文」）</summary>
        Public Function FncGET_MSG(ByVal intNo As Integer, ByVal intSub As Integer) As Boolean
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Select Case intNo * 1000 + intSub
                Case 11000 : mstrMsg_1 = "登録してもよろしいですか？"
                Case 12000 : mstrMsg_1 = "変更してもよろしいですか？"
                Case 13000 : mstrMsg_1 = "削除してもよろしいですか？"
                Case 32000 : mstrMsg_1 = "パスワードが違います。"
                Case 41000 : mstrMsg_1 = "登録できません。"
                Case 42000 : mstrMsg_1 = "変更・削除できません。"
                Case 90090 : mstrMsg_1 = "画面定義ファイルの読込みに失敗しました。"
                Case 92000 : mstrMsg_1 = "このページには入力できる項目がありません。"
                Case 122081 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "を登録しました。"
                Case 122082 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "を変更しました。"
                Case 122083 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "を削除しました。"
                Case 122085 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "は既に登録されています。"
                Case 122086 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "は登録されていません。"
                Case 122089 : mstrMsg_1 = "顧客コード" : mstrMsg_2 = "の処理を中止しました。"
                Case Else : Return False
            End Select
            Return True
        End Function

        ''' <summary>エラーログ：ログフォルダの ERR_yyyyMMdd.log に 1 行書く</summary>
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strText As String, ByVal objErr As Object)
            Try
                Dim strDir As String = "LOG"
                If Xml初期設定 IsNot Nothing AndAlso Xml初期設定.XmlLOG_PATH <> "" Then strDir = Xml初期設定.XmlLOG_PATH
                strDir = fncPath(strDir)
                If Not Path.IsPathRooted(strDir) Then strDir = fncPath(mstrPATH & "\" & strDir)
                Directory.CreateDirectory(strDir)
                Dim strLine As String = Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & strPGMID & vbTab & strText
                If TypeOf objErr Is Exception Then strLine &= vbTab & CType(objErr, Exception).Message
                File.AppendAllText(Path.Combine(strDir, "ERR_" & Now.ToString("yyyyMMdd") & ".log"), strLine & Environment.NewLine)
            Catch
                'ログが書けなくても処理は続ける
            End Try
        End Sub

        ''' <summary>\ 区切りのパスをこの OS の区切りにする（SQLite は MONO_IOMAP を通らない）</summary>
        Private Shared Function fncPath(ByVal strPath As String) As String
            Return strPath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function
    End Class

End Namespace
