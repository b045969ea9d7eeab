' Stand-in for the maker's customer-master output program (FrmKMF_Out): writes the company's customers (KMF),
' with the fields the caller marks in use, to a CSV file in the settings' CSV write folder; works on the SQLite
' stand-in through Oracle.DataAccess.Client.
Imports System.IO
Imports System.Text
Imports Oracle.DataAccess.Client

Namespace Global.FrmKMF_Out

    Public Class mFrmKMF_Out
        Inherits System.Windows.Forms.Form

        Public mintInKaisya As Integer
        Public mintInTenpo As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnIn有効() As Boolean
        Public mintInMaster As Integer
        Public mintInMode As Integer

        ' mbln有効 の添字 → KMF 列 (空は未使用。60 は登録日とメモ2 が共用)
        Private Shared ReadOnly mstr列名() As String = {"",
            "KAISYA", "CD", "CCD", "NM", "KANA", "TEL", "KEITAI", "FAX", "MAIL", "MAIL1",
            "ZIPCD", "ADDR1", "ADDR2", "ADDR3", "OYACD", "TENPO", "TANTO", "SYOKAISYA", "NYUKAI", "SEX",
            "MARR", "TYMD", "SYKGYO", "CHIKU", "RANK", "SKUBN1", "SKUBN2", "SKUBN3", "SKUBN4", "SKUBN5",
            "SKUBN6", "MEIFLG", "DMFLG", "MAILFLG", "BKKUBN", "KAKFLG", "UOYACD", "GENDO", "SIME1", "SITE1",
            "SIME2", "SITE2", "SIME3", "SITE3", "SIME4", "SITE4", "KYAKUKUBN", "UDATE", "PDATE", "POINT",
            "MEMO", "PTIME", "DELDATE", "PRANK", "", "", "", "", "URIZAN", "SETDATE,MEMO2",
            "", "", "KFLG", "NBRITU"}

        Private lblMsg As New Label
        Private WithEvents btn出力 As New Button
        Private WithEvents btn終了 As New Button

        Public Sub New()
            Me.Text = "顧客マスタ出力"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ClientSize = New Size(520, 130)
            lblMsg.SetBounds(12, 12, 496, 66)
            btn出力.Text = "出力"
            btn出力.SetBounds(324, 90, 88, 30)
            btn終了.Text = "終了"
            btn終了.SetBounds(420, 90, 88, 30)
            Me.Controls.AddRange(New Control() {lblMsg, btn出力, btn終了})
            Me.AcceptButton = btn出力
            Me.CancelButton = btn終了
        End Sub

        Private Sub mFrmKMF_Out_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            lblMsg.Text = "会社 " & mintInKaisya & " の顧客マスタを CSV に出力します。" & vbNewLine & "出力先: " & fnc出力先()
        End Sub

        ''' <summary>出力フォルダ (設定の CSV 書込フォルダ、相対パスは実行フォルダから)</summary>
        Private Function fnc出力先() As String
            Dim strPath As String = If(CommDB.Xml初期設定.XmlCSV_WRITE_PATH, "").Trim
            If Not Path.IsPathRooted(strPath) Then strPath = Path.Combine(If(CommDB.mstrPATH, ""), strPath)
            Return strPath
        End Function

        ''' <summary>出力する列 (呼び出し側が使用中とした項目)</summary>
        Private Function fnc出力列() As List(Of String)
            Dim lst As New List(Of String)
            If mblnIn有効 Is Nothing Then Return lst
            For i As Integer = 1 To Math.Min(mblnIn有効.Length - 1, mstr列名.Length - 1)
                If mblnIn有効(i) AndAlso mstr列名(i) <> "" Then lst.AddRange(mstr列名(i).Split(","c))
            Next
            Return lst
        End Function

        Private Sub btn出力_Click(sender As Object, e As EventArgs) Handles btn出力.Click
            Dim lst列 As List(Of String) = fnc出力列()
            If lst列.Count = 0 Then
                MessageBox.Show("出力する項目がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim strFolder As String = fnc出力先()
            Dim strFile As String = Path.Combine(strFolder, "KMF_" & Format(mintInKaisya, "000") & "_" & Format(Now, "yyyyMMddHHmmss") & ".csv")
            Dim strSQL As String = "SELECT " & String.Join(", ", lst列) & " FROM KMF WHERE KAISYA = :KAISYA ORDER BY CCD"
            Dim intCount As Integer = 0
            Dim sb As New StringBuilder
            Try
                Dim cmd As New OracleCommand(strSQL, CommDB.mcnnMate)
                cmd.Parameters.Add(New OracleParameter("KAISYA", mintInKaisya))
                Using dr As OracleDataReader = cmd.ExecuteReader()
                    sb.AppendLine(String.Join(",", lst列))
                    Do While dr.Read()
                        Dim strItem(lst列.Count - 1) As String
                        For i As Integer = 0 To lst列.Count - 1
                            strItem(i) = fncCSV項目(dr.Item(i))
                        Next
                        sb.AppendLine(String.Join(",", strItem))
                        intCount += 1
                    Loop
                End Using
            Catch ex As Exception
                CommDB.psbログ出力ERR("FrmKMF_Out", strSQL, ex)
                MessageBox.Show("顧客マスタを読み込めません。" & vbNewLine & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            If intCount = 0 Then
                MessageBox.Show("出力する顧客がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Try
                Directory.CreateDirectory(strFolder)
                File.WriteAllText(strFile, sb.ToString, Encoding.GetEncoding("Shift_JIS"))
            Catch ex As Exception
                MessageBox.Show("ファイルに書き込めません。" & vbNewLine & strFile & vbNewLine & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            lblMsg.Text = intCount & " 件を出力しました。" & vbNewLine & "出力先: " & strFile
        End Sub

        ''' <summary>CSV の 1 項目 (文字列は " で囲む)</summary>
        Private Shared Function fncCSV項目(ByVal obj As Object) As String
            If obj Is Nothing OrElse TypeOf obj Is DBNull Then Return ""
            If TypeOf obj Is String Then Return """" & CStr(obj).Trim.Replace("""", """""") & """"
            Return Convert.ToString(obj, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Sub btn終了_Click(sender As Object, e As EventArgs) Handles btn終了.Click
            Me.Close()
        End Sub

    End Class

End Namespace
