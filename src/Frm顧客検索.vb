' Customer search dialog: the user enters criteria (customer number, postal code, name, address,
' phone, mobile, store), and subSearch builds a SELECT over KMF for the configured company, runs
' it through GetDataTableBySql and binds the rows to dgvBody. Function keys reach
' CntFP_cntFkey_Down through the form's KeyDown, and the F12 flag on CntFP follows whether the
' grid has rows. Choosing a row by F12, Enter, double-click or a click in column 0 stores its CCD
' in SelectedCcd and closes with OK, while F1 closes with Cancel. The postal-code and
' master-picker helpers share the connection of the clsCommDB object given to the constructor and
' are released in FormClosed.
Imports clsCommDB.clsCommDB
Imports frmMASTER_GET.frmMASTER_GET
Public Class Frm顧客検索

    '汎用
    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F全選択 As Integer = 5
    Private Const F全解除 As Integer = 6
    Private Const F全対外 As Integer = 8
    Private Const F全対象 As Integer = 7
    Private Const F検索 As Integer = 11
    Private Const F選択 As Integer = 12
    ''' <summary>
    ''' Store code meaning "all stores": in this field subSearch adds no TENPO filter and does not
    ''' count it as a search condition; subProc_Cancel resets the field to it.
    ''' </summary>
    Const ALL_TENPO_SEARCH As Integer = 99999
#Region "宣言"
    Private mobjZIPMF As clsZIPMF.mclsZIPMF '郵便
    Private mFrmMs_Get As frmMASTER_GET.mfrmMASTER_GET 'マスタグリッド を使用する場合、必要なお作法、クラスの生成
    Private mobjCommDb As clsCommDB.mclsCommDB
    ''' <summary>
    ''' Set only by subOutData_Set just before closing with OK, so after a Cancel close the caller
    ''' still reads the default 0.
    ''' </summary>
    Private _SelectedCcd As Long

    Public Property SelectedCcd As Long
        Get
            Return _SelectedCcd
        End Get
        Private Set(ByVal value As Long)
            _SelectedCcd = value
        End Set
    End Property

    ''' <summary>
    ''' The setter redraws CntFP with cntsubFP_Disp(1), so each change of a key's enabled flag shows
    ''' at once.
    ''' </summary>
    Private Property Fkey(ByVal x As Integer) As Boolean
        Get
            Return Me.CntFP.mcntFPintF_FUNC(x)
        End Get
        Set(ByVal Value As Boolean)
            Me.CntFP.mcntFPintF_FUNC(x) = Value
            Me.CntFP.cntsubFP_Disp(1)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The helpers copy mcnnMate from the passed object once here, so they use whichever connection
    ''' it holds at construction time.
    ''' </summary>
    Public Sub New(objCommDb As clsCommDB.mclsCommDB)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        mobjCommDb = objCommDb
        mobjZIPMF = New clsZIPMF.mclsZIPMF
        mFrmMs_Get = New frmMASTER_GET.mfrmMASTER_GET
        mobjZIPMF.mcnnMate = mobjCommDb.mcnnMate
        mFrmMs_Get.mcnnMate = mobjCommDb.mcnnMate
        mobjZIPMF.mobjcommDB = mobjCommDb
    End Sub

    Private Sub mfrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'フォーム設定
        With Me
            .ControlBox = False
            .Text = " "
            .SizeGripStyle = Windows.Forms.SizeGripStyle.Hide
            ' KeyPreview lets the form's KeyDown see F-keys before the focused control, which is
            ' how mfrm_KeyDown routes them to CntFP.
            .KeyPreview = True
            .StartPosition = FormStartPosition.CenterParent
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = FormBorderStyle.Fixed3D
        End With

        'DataGridView設定
        '参照型データをコレクションへ渡す場合properyで宣言するとうまくいかない事がある
        Dim dgv As DataGridView = Me.dgvBody 'DataGridView
        With dgv
            .AllowUserToResizeRows = False
            .RowHeadersWidth = 30
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan
        End With

        txt顧客番号.Text = ""

    End Sub

    ''' <summary>
    ''' F12 (選択) starts disabled; subChangeState and subSearch enable it only when the grid has
    ''' rows.
    ''' </summary>
    Private Sub mfrm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' ボタン初期化
        Me.CntFP.mcntFP_Init()

        '使用するボタンの設定
        Me.CntFP.mcntFPintF_FUNC(0) = True
        '
        Me.CntFP.mcntFPintF_FUNC(F終了) = True
        Me.CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
        Me.CntFP.mcntFPstrB_NAME(F終了) = "戻る"
        Me.CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        Me.CntFP.mcntFPcolFColor(F終了) = Color.Black
        '
        Me.CntFP.mcntFPintF_FUNC(F中止) = True
        Me.CntFP.mcntFPstrL_NAME(F中止) = "F" & F中止
        Me.CntFP.mcntFPstrB_NAME(F中止) = "中止"
        Me.CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        Me.CntFP.mcntFPcolFColor(F中止) = Color.Red
        '
        Me.CntFP.mcntFPintF_FUNC(F検索) = True
        Me.CntFP.mcntFPstrL_NAME(F検索) = "F" & F検索
        Me.CntFP.mcntFPstrB_NAME(F検索) = "検索"
        Me.CntFP.mcntFPcolBColor(F検索) = Color.LightGray
        Me.CntFP.mcntFPcolFColor(F検索) = Color.Black
        '
        Me.CntFP.mcntFPintF_FUNC(F選択) = False
        Me.CntFP.mcntFPstrL_NAME(F選択) = "F" & F選択
        Me.CntFP.mcntFPstrB_NAME(F選択) = "選択"
        Me.CntFP.mcntFPcolBColor(F選択) = Color.WhiteSmoke
        Me.CntFP.mcntFPcolFColor(F選択) = Color.DarkGreen

        '初期処理

        subChangeState(0)
        Me.CntFP.cntsubFP_Disp(1)

        Me.dgvBody.Visible = False

        ' Defaults: deleted customers excluded, and name and address matched anywhere in the text
        ' rather than by prefix.
        Me.rbn対象外.Checked = True
        Me.rbn名部分一致.Checked = True
        Me.rbn住部分一致.Checked = True
    End Sub

    Private Sub mfrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Maps F1..F24 to 1..24, e.g. F11 becomes 11 = F検索, and passes it to CntFP, whose
        ' cntFkey_Down event is handled below.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)
        End If

    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        Select Case e  ' 押されたFキー番号を渡す
            Case F終了
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()

            ' Clears all criteria, hides the grid, turns F12 off and returns the cursor to the
            ' customer number.
            Case F中止
                subProc_Cancel()
                Me.Fkey(F選択) = False
                Me.txt顧客番号.Focus()

            Case F検索
                Call subSearch()

            Case F選択
                Call subOutData_Set()

        End Select

        e = 0

    End Sub

    ''' <summary>
    ''' Mode 0 hides the grid and any other value shows it; in both cases F1, F3 and F11 are enabled
    ''' and F12 follows the grid's row count.
    ''' </summary>
    Private Sub subChangeState(ByVal mode As Integer)

        If mode = 0 Then
            Me.dgvBody.Visible = False
        Else
            Me.dgvBody.Visible = True
        End If

        Me.Fkey(F終了) = True
        Me.Fkey(F中止) = True
        Me.Fkey(F検索) = True

        If Me.dgvBody.RowCount > 0 Then
            Me.Fkey(F選択) = True
        Else
            Me.Fkey(F選択) = False
        End If

    End Sub

    Private Sub subProc_Cancel()

        '初期状態に戻す
        Call subChangeState(0)
        Me.txt顧客番号.Text = ""
        Me.txt郵便.Text = ""
        Me.lbl郵便Nm.Text = ""
        Me.txt名前.Text = ""
        Me.txt住所.Text = ""
        Me.txt電話.Text = ""
        Me.txt携帯.Text = ""
        ' Reset to 99999 rather than blank, so the next search applies no store filter.
        Me.txt店舗.Text = ALL_TENPO_SEARCH.ToString

    End Sub

    Private Sub dgvbody_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dgvBody.KeyDown
        If e.KeyCode = Keys.Enter Then
            subOutData_Set()
        End If
    End Sub

    Private Sub dgvBody_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBody.CellDoubleClick
        subOutData_Set()
    End Sub


    Private Sub dgvBody_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBody.CellContentClick
        ' Only a click on content in column 0 selects; clicks elsewhere just move the current row.
        If e.ColumnIndex = 0 Then
            subOutData_Set()
        End If
    End Sub

    Private Sub subOutData_Set()
        'データグリッド選択項目を編集項目を転送
        SelectedCcd = CType(dgvBody.CurrentRow.Cells("CCD").Value, Long)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txt顧客番号_Validated(sender As System.Object, e As System.EventArgs) Handles txt顧客番号.Validated
        ' In VB a string compared with Nothing is compared with "", so a blank or spaces-only
        ' entry moves on to the store field; any other entry searches by number at once.
        If Trim(Me.txt顧客番号.Text) = Nothing Then
            Me.txt店舗.Focus()
            Me.txt店舗.SelectAll()
        Else
            Call subSearch()
        End If
    End Sub

    Private Sub txt郵便_Validated(sender As Object, e As EventArgs) Handles txt郵便.Validated
        ' Exits when FormClosed has already cleared mobjZIPMF, because validation can still run
        ' after Close.
        If Me.mobjZIPMF Is Nothing Then Exit Sub ' 閉じた後の検証 (Mono は Close で再度検証する)
        With Me.mobjZIPMF
            'マスタクラス呼び出し（郵便番号）
            .sub_Clear_All()
            .mintKAISYA = gintIni会社
            ' Hyphens are stripped before lookup, e.g. "123-4567" becomes "1234567"; an empty
            ' result clears the label without querying.
            If Replace(Me.txt郵便.Text, "-", "") = "" Then
                Me.lbl郵便Nm.Text = ""
                Exit Sub
            End If
            .mudtZIPMF(0).mintCD = Replace(Me.txt郵便.Text, "-", "")
            ' On success the label shows mstrNM1 and mstrNM2 joined by a space; on failure it is
            ' cleared.
            If .fnc郵便番号_get() Then
                Me.lbl郵便Nm.Text = .mudtZIPMF(0).mstrNM1 & " " & .mudtZIPMF(0).mstrNM2
            Else
                Me.lbl郵便Nm.Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' NVL turns nulls into 0 or a blank, and DECODE shows 削 for rows whose DELDATE is nonzero. The
    ''' message is cleared and F12 disabled first, so a search that fails or is declined leaves F12
    ''' off.
    ''' </summary>
    Private Sub subSearch()

        Dim msg As String
        Dim dt As DataTable
        Dim blnSearch As Boolean = False

        Me.CntFP.mcntFPstrMsg = ""
        Me.CntFP.cntsubFP_Disp(5)

        Me.Fkey(F選択) = False


        Dim strSql As String
        strSql = ""
        strSql = strSql & " SELECT "
        strSql = strSql & "   NVL(CCD      ,0  ) AS CCD "
        strSql = strSql & "  ,NVL(NM       ,' ') AS NM "
        strSql = strSql & "  ,NVL(ADDR1||ADDR2||ADDR3    ,' ') AS ADDR "
        strSql = strSql & "  ,NVL(TEL      ,' ') AS TEL "
        strSql = strSql & "  ,NVL(KEITAI   ,' ') AS KEITAI "
        strSql = strSql & "  ,DECODE(NVL(DELDATE,0),0,' ','削' ) AS DELDATE "
        strSql = strSql & " FROM KMF "
        strSql = strSql & " WHERE  KAISYA = " & gintIni会社
        ' rbn対象 includes deleted rows; otherwise only DELDATE = 0 rows are kept. This choice alone
        ' never counts as a search condition.
        If Me.rbn対象.Checked = True Then

        Else
            strSql = strSql & " AND DELDATE = 0 "
        End If
        ' A customer number overrides every other field. Val keeps the leading number, e.g.
        ' "123abc" becomes 123.
        If Me.txt顧客番号.Text <> Nothing Then
            strSql = strSql & "  AND CCD = " & CLng(Val(Me.txt顧客番号.Text))
            blnSearch = True
        Else
            '各条件クリア後検索
            If Me.txt郵便.Text <> Nothing Then
                strSql = strSql & "  AND ZIPCD LIKE "
                ' Single quotes are doubled so the text stays inside the SQL literal; postal code,
                ' phone and mobile always use contains-matching.
                strSql = strSql & "'%" & Replace(Me.txt郵便.Text, "'", "''") & "%'"
                blnSearch = True
            End If
            If Me.txt名前.Text <> Nothing Then
                strSql = strSql & "  AND NM LIKE "
                ' Prefix mode gives 'abc%', otherwise '%abc%'.
                If Me.rbn名前方一致.Checked = True Then
                    strSql = strSql & "'" & Replace(Me.txt名前.Text, "'", "''") & "%'"
                Else
                    strSql = strSql & "'%" & Replace(Me.txt名前.Text, "'", "''") & "%'"
                End If
                blnSearch = True
            End If
            If Me.txt住所.Text <> Nothing Then
                strSql = strSql & "  AND  ADDR1||ADDR2||ADDR3 LIKE "
                If Me.rbn住前方一致.Checked = True Then
                    strSql = strSql & "'" & Replace(Me.txt住所.Text, "'", "''") & "%'"
                Else
                    strSql = strSql & "'%" & Replace(Me.txt住所.Text, "'", "''") & "%'"
                End If
                blnSearch = True
            End If
            If Me.txt電話.Text <> Nothing Then
                strSql = strSql & "  AND TEL LIKE "
                strSql = strSql & "'%" & Replace(Me.txt電話.Text, "'", "''") & "%'"
                blnSearch = True
            End If
            If Me.txt携帯.Text <> Nothing Then
                strSql = strSql & "  AND KEITAI LIKE "
                strSql = strSql & "'%" & Replace(Me.txt携帯.Text, "'", "''") & "%'"
                blnSearch = True
            End If
            If Me.txt店舗.Text <> Nothing Then
                ' 99999 adds no filter and leaves blnSearch unchanged, so store 99999 plus the
                ' deletion option alone is not a search.
                If CInt(Val(Me.txt店舗.Text)) = ALL_TENPO_SEARCH Then
                Else
                    strSql = strSql & "  AND TENPO = " & CInt(Val(Me.txt店舗.Text))
                    blnSearch = True
                End If
            End If
        End If

        strSql = strSql & " ORDER BY CCD "

        ' Without any condition no query is run, which keeps the whole company's customer table
        ' from loading.
        If blnSearch = False Then
            '検索条件が無い場合は何もしない
            msg = "顧客抽出条件が入力されていません。"
            MessageBox.Show(msg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        'データ取得
        dt = Me.GetDataTableBySql(strSql)

        If dt Is Nothing Then
            '検索結果が取得できなかった
            msg = "データの抽出に失敗しました。"
            MessageBox.Show(msg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' With no rows, the customer number is cleared and focus goes to the store field for a new
        ' attempt.
        If dt.Rows.Count = 0 Then
            'データが取得できなかった
            msg = "該当のデータはありません。"
            MessageBox.Show(msg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.txt顧客番号.Text = ""
            Call Me.txt店舗.Focus()
            Exit Sub
        End If

        Dim rtnDlg As Windows.Forms.DialogResult = DialogResult.Yes
        'ローカル変数
        If dt.Rows.Count > 500 Then
            msg = "該当のデータ数は " & dt.Rows.Count & "件です。" & vbNewLine
            msg = msg & "件数が多い為、抽出条件を見直してください。" & vbNewLine
            msg = msg & "　　　この抽出条件で継続しますか？ "
            rtnDlg = MessageBox.Show(msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        End If

        If rtnDlg = DialogResult.Yes Then

            ' More than 20 rows gets a 788-wide grid, otherwise 772.
            If dt.Rows.Count > 20 Then
                Me.dgvBody.Width = 788
            Else
                Me.dgvBody.Width = 772
            End If

            Me.dgvBody.DataSource = dt
            Me.dgvBody.Visible = True
            Me.dgvBody.Focus()

            Me.Fkey(F選択) = True

            ' E.g. 1234 rows shows "1,234 顧客抽出しました。".
            Me.CntFP.mcntFPstrMsg = Format(dt.Rows.Count, "#,##0") & " 顧客抽出しました。"
            Me.CntFP.cntsubFP_Disp(5)
        End If

    End Sub

    ''' <summary>
    ''' Runs the SQL on the shared Oracle connection. On any exception it logs the SQL and the error
    ''' and returns Nothing, which the caller reports as a failed extraction.
    ''' </summary>
    Public Function GetDataTableBySql(ByVal strSql As String) As DataTable
        ' The query runs on the global gobjCommDB connection; only error logging goes through
        ' mobjCommDb.
        Dim cmdExec As New Oracle.DataAccess.Client.OracleCommand
        Dim dr As Oracle.DataAccess.Client.OracleDataReader
        Dim dt As DataTable = New DataTable()
        Try
            With cmdExec
                .CommandText = strSql
                .Connection = gobjCommDB.mcnnMate           'OracleConnection
            End With
            dr = cmdExec.ExecuteReader()
            dt = New DataTable()
            ' OverwriteChanges loads the reader's rows into the fresh table.
            dt.Load(dr, LoadOption.OverwriteChanges)
        Catch ex As Exception
            Me.mobjCommDb.psbログ出力ERR(gstrPGMID, strSql, ex)
            dt = Nothing
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Home opens the master picker with both range conditions off and mintInMaster = 3. If a code
    ''' comes back, it is written as "####0" (12 gives "12") and focus moves to the postal code.
    ''' </summary>
    Private Sub txt店舗_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txt店舗.KeyDown
        If e.KeyCode = Keys.Home Then
            With mFrmMs_Get
                .mblnInCond1_Flag = False
                .mstrInCond1_Name = ""
                .mlngInCond1_From = 0
                .mlngInCond1_To = 0
                .mblnInCond2_Flag = False
                .mstrInCond2_Name = ""
                .mlngInCond2_From = 0
                .mlngInCond2_To = 0
                .mintInMaster = 3
                .mintInKaisya = gintIni会社
                .ShowDialog()
                If (.mblnOutFlag = True) Then
                    Me.txt店舗.Text = Format(.mlngOutCD, "####0")
                    ' フォーカス移動 
                    Me.txt郵便.Focus()

                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Clearing mobjZIPMF makes a late txt郵便_Validated exit early, and the picker form is disposed
    ''' because this form created it.
    ''' </summary>
    Private Sub Frm顧客検索_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        mobjZIPMF = Nothing
        mFrmMs_Get.Dispose()
        mFrmMs_Get = Nothing
    End Sub
End Class
