' Stand-in for the maker's postcode-registration program (H1060MT): shows the postcode and address lines it was
' given; OK registers them in ZIPMF (through Oracle.DataAccess.Client on its own connection) and hands them back,
' Cancel hands back the lines unchanged.
Imports Oracle.DataAccess.Client

Namespace Global.H1060MT

    Public Class frmH1060MT
        Inherits System.Windows.Forms.Form

        Public intMODE As Integer           '1 = 新規登録
        Public intZip_CD As Integer         '郵便番号 (1234567)
        Public strZip_Name_1 As String = "" '住所１
        Public strZip_Name_2 As String = "" '住所２

        Private lbl郵便 As New Label
        Private txt住所1 As New TextBox
        Private txt住所2 As New TextBox
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        Public Sub New()
            Me.Text = "郵便番号登録"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ClientSize = New Size(460, 140)
            subラベル("郵便番号 :", 12)
            subラベル("住所－１ :", 40)
            subラベル("住所－２ :", 68)
            lbl郵便.SetBounds(104, 12, 120, 22)
            txt住所1.SetBounds(104, 40, 344, 22)
            txt住所2.SetBounds(104, 68, 344, 22)
            btnOK.Text = "登録"
            btnOK.SetBounds(264, 102, 88, 28)
            btnCancel.Text = "取消"
            btnCancel.SetBounds(360, 102, 88, 28)
            Me.Controls.AddRange(New Control() {lbl郵便, txt住所1, txt住所2, btnOK, btnCancel})
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Private Sub subラベル(ByVal strText As String, ByVal intTop As Integer)
            Dim lbl As New Label
            lbl.Text = strText
            lbl.TextAlign = ContentAlignment.MiddleRight
            lbl.SetBounds(8, intTop, 90, 22)
            Me.Controls.Add(lbl)
        End Sub

        ' 共用インスタンスなので表示のたびに引数を画面へ出す (Load/Shown は初回しか来ない)
        Private Sub frmH1060MT_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
            If Not Me.Visible Then Exit Sub
            lbl郵便.Text = Format(intZip_CD, "000-0000")
            txt住所1.Text = If(strZip_Name_1, "").Trim
            txt住所2.Text = If(strZip_Name_2, "").Trim
            txt住所1.Focus()
        End Sub

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            Dim strNM1 As String = txt住所1.Text.Trim
            Dim strNM2 As String = txt住所2.Text.Trim
            If Not fnc郵便番号_登録(strNM1, strNM2) Then Exit Sub
            strZip_Name_1 = strNM1
            strZip_Name_2 = strNM2
            Me.Close()
        End Sub

        ''' <summary>ZIPMF に登録 (既にあれば住所を更新)。このプログラム用の接続を開いて閉じる。</summary>
        Private Function fnc郵便番号_登録(ByVal strNM1 As String, ByVal strNM2 As String) As Boolean
            Dim objCommDB As New clsCommDB.mclsCommDB
            Try
                objCommDB.mstrPATH = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
                If objCommDB.pfc共通開始(Nothing) = False OrElse objCommDB.pfcDBOpen() = False Then
                    MessageBox.Show("データベースに接続できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                Dim cnn As OracleConnection = objCommDB.mcnnMate
                Dim cmd As New OracleCommand("UPDATE ZIPMF SET NM1 = :NM1, NM2 = :NM2 WHERE CD = :CD", cnn)
                cmd.Parameters.Add(New OracleParameter("NM1", strNM1))
                cmd.Parameters.Add(New OracleParameter("NM2", strNM2))
                cmd.Parameters.Add(New OracleParameter("CD", intZip_CD))
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd = New OracleCommand("INSERT INTO ZIPMF (CD, NM1, NM2) VALUES (:CD, :NM1, :NM2)", cnn)
                    cmd.Parameters.Add(New OracleParameter("CD", intZip_CD))
                    cmd.Parameters.Add(New OracleParameter("NM1", strNM1))
                    cmd.Parameters.Add(New OracleParameter("NM2", strNM2))
                    cmd.ExecuteNonQuery()
                End If
                Return True
            Catch ex As Exception
                MessageBox.Show("郵便番号を登録できませんでした。" & vbNewLine & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                If objCommDB.mcnnMate IsNot Nothing Then objCommDB.mcnnMate.Close()
            End Try
        End Function

        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Me.Close()
        End Sub

    End Class

End Namespace
