' Stand-in for the maker's master picker dialog (frmMASTER_GET): lists one master's rows from the database through Oracle.DataAccess.Client and returns the picked code and names.
Imports Oracle.DataAccess.Client

Namespace Global.frmMASTER_GET

    Public Class mfrmMASTER_GET
        Inherits Form

        ' 入力
        Public mobjCmn As clsCommDB.mclsCommDB
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer       ' 3 店舗, 13 その他名称(mintInMasterSub), 14 担当者, 22 顧客(履歴コード), 221 顧客, 24 郵便番号
        Public mintInMasterSub As Integer
        ' 条件行 (プログラムは常に Flag=False で渡すので一覧は絞らない)
        Public mblnInCond1_Flag As Boolean
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond1_Name As String
        Public mstrInCond2_Name As String
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        ' 出力 (mblnOutFlag は行を選んだときだけ True)
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""
        Public mstrOutNM2 As String = ""

        Private WithEvents dgvList As New DataGridView
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        Public Sub New()
            Me.Text = "マスタ検索"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False
            Me.ClientSize = New Size(520, 400)

            With dgvList
                .Dock = DockStyle.Fill
                .ReadOnly = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .MultiSelect = False
                .RowHeadersVisible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .Columns.Add("CD", "コード")
                .Columns.Add("NM", "名称")
                .Columns.Add("NM2", "名称２")
                .Columns("CD").Width = 120
                .Columns("NM").Width = 240
                .Columns("NM2").Width = 140
            End With

            Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 44}
            btnOK.Text = "選択"
            btnOK.SetBounds(300, 8, 100, 28)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(410, 8, 100, 28)
            pnl.Controls.Add(btnOK)
            pnl.Controls.Add(btnCancel)

            Me.Controls.Add(dgvList)
            Me.Controls.Add(pnl)
            Me.CancelButton = btnCancel
        End Sub

        ' 表示のたびに出力を消して一覧を読み直す (インスタンスは使い回される)
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Me.Visible Then Exit Sub
            mblnOutFlag = False
            mlngOutCD = 0
            mstrOutNM = ""
            mstrOutNM2 = ""
            subList_Load()
            dgvList.Focus()
        End Sub

        ' マスタ別の一覧 SQL (CD, NM, NM2)
        Private Function fncSql(ByVal cmd As OracleCommand) As Boolean
            Dim strSql As String
            Select Case mintInMaster
                Case 3
                    strSql = "SELECT CD, NVL(NM,' ') AS NM, ' ' AS NM2 FROM TENPO WHERE KAISYA = :KAISYA ORDER BY CD"
                    Me.Text = "店舗マスタ"
                Case 14
                    strSql = "SELECT CD, NVL(NM,' ') AS NM, ' ' AS NM2 FROM TANTO WHERE KAISYA = :KAISYA ORDER BY CD"
                    Me.Text = "担当者マスタ"
                Case 13
                    strSql = "SELECT SUB AS CD, NVL(NM,' ') AS NM, ' ' AS NM2 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB <> 0 ORDER BY SUB"
                    cmd.Parameters.Add(New OracleParameter("MAIN", mintInMasterSub))
                    Me.Text = "その他名称マスタ"
                Case 22
                    strSql = "SELECT CD, NVL(NM,' ') AS NM, ' ' AS NM2 FROM KMF WHERE KAISYA = :KAISYA AND DELDATE = 0 ORDER BY CD"
                    Me.Text = "顧客マスタ（履歴コード）"
                Case 221
                    strSql = "SELECT CCD AS CD, NVL(NM,' ') AS NM, ' ' AS NM2 FROM KMF WHERE KAISYA = :KAISYA AND DELDATE = 0 ORDER BY CCD"
                    Me.Text = "顧客マスタ"
                Case 24
                    strSql = "SELECT CD, NVL(NM1,' ') AS NM, NVL(NM2,' ') AS NM2 FROM ZIPMF ORDER BY CD"
                    Me.Text = "郵便番号マスタ"
                Case Else
                    Return False
            End Select
            cmd.CommandText = strSql
            cmd.Parameters.Add(New OracleParameter("KAISYA", mintInKaisya))
            Return True
        End Function

        Private Sub subList_Load()
            dgvList.Rows.Clear()
            dgvList.Columns("NM2").Visible = (mintInMaster = 24)
            Dim cmd As New OracleCommand With {.Connection = mcnnMate}
            If mcnnMate Is Nothing OrElse Not fncSql(cmd) Then Exit Sub
            Try
                Using odr As OracleDataReader = cmd.ExecuteReader()
                    While odr.Read()
                        dgvList.Rows.Add(CLng(odr("CD")), CStr(odr("NM")).Trim, CStr(odr("NM2")).Trim)
                    End While
                End Using
            Catch ex As Exception
                If mobjCmn IsNot Nothing Then mobjCmn.psbログ出力ERR("frmMASTER_GET", cmd.CommandText, ex)
            End Try
        End Sub

        ' 選択行を返して閉じる
        Private Sub subPick()
            If dgvList.CurrentRow Is Nothing Then Exit Sub
            With dgvList.CurrentRow
                mlngOutCD = CLng(.Cells("CD").Value)
                mstrOutNM = CStr(.Cells("NM").Value)
                mstrOutNM2 = CStr(.Cells("NM2").Value)
            End With
            mblnOutFlag = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso Not btnCancel.Focused Then
                subPick()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            subPick()
        End Sub

        Private Sub dgvList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvList.CellDoubleClick
            If e.RowIndex >= 0 Then subPick()
        End Sub

        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

    End Class

End Namespace
