' ポイント残高修正 (P換算) フォーム
'   type 1: 新ポイントを直接入力する
'   type 2: 換算表 mdtbPoint (SNAME SYAIN_KBN の SUB/VALUE1) から区分を選び、旧ポイント + VALUE1 を新ポイントとする
'   確定で mblnOutFlag = True、mintNewPoint = 新ポイント。取消では mblnOutFlag = False のまま。
Public Class FrmH1001AFT_POINT_Chg
    Inherits System.Windows.Forms.Form

    '引数
    Public mstrpoint_Chg As String = ""
    Public mintPoint_ChgType As Integer
    Public mlngKYAKU As Long
    Public mintOldPoint As Integer
    Public mdtbPoint As System.Data.DataTable
    '戻り値
    Public mblnOutFlag As Boolean
    Public mintNewPoint As Integer

    ''' <summary>
    ''' Upper limit for a new point value. Because it is below Integer.MaxValue, the CInt in
    ''' btnOK_Click cannot overflow once a value has passed the range check.
    ''' </summary>
    Private Const MAX_POINT As Integer = 999999999

    Private lbl説明 As New Label
    Private lbl顧客 As New Label
    Private lbl旧 As New Label
    Private cbo区分 As New ComboBox
    Private txt新 As New TextBox
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button

    Public Sub New()
        Me.Text = "ポイント残高修正"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(360, 200)

        subラベル("顧客コード :", 40)
        subラベル("旧ポイント :", 66)
        subラベル("区分 :", 92)
        subラベル("新ポイント :", 118)
        lbl説明.SetBounds(12, 10, 336, 22)
        lbl顧客.SetBounds(120, 40, 220, 22)
        lbl旧.SetBounds(120, 66, 220, 22)
        cbo区分.SetBounds(120, 92, 220, 22)
        cbo区分.DropDownStyle = ComboBoxStyle.DropDownList
        txt新.SetBounds(120, 118, 120, 22)
        txt新.TextAlign = HorizontalAlignment.Right
        ' Eleven characters fit the largest allowed value written with commas ("999,999,999").
        ' btnOK_Click strips the commas before parsing.
        txt新.MaxLength = 11
        btnOK.Text = "確定"
        btnOK.SetBounds(168, 160, 84, 28)
        btnCancel.Text = "取消"
        btnCancel.SetBounds(264, 160, 84, 28)
        Me.Controls.AddRange(New Control() {lbl説明, lbl顧客, lbl旧, cbo区分, txt新, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        AddHandler cbo区分.SelectedIndexChanged, AddressOf cbo区分_SelectedIndexChanged
    End Sub

    Private Sub subラベル(ByVal strText As String, ByVal intTop As Integer)
        Dim lbl As New Label
        lbl.Text = strText
        lbl.TextAlign = ContentAlignment.MiddleRight
        lbl.SetBounds(12, intTop, 100, 22)
        Me.Controls.Add(lbl)
    End Sub

    Private Sub FrmH1001AFT_POINT_Chg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both return values are reset on every Load. If the dialog is closed without 確定,
        ' including with the title-bar close button, the caller reads False and the old point.
        mblnOutFlag = False
        mintNewPoint = mintOldPoint
        lbl説明.Text = If(mstrpoint_Chg, "").Trim
        lbl顧客.Text = Format(mlngKYAKU, "0")
        lbl旧.Text = Format(mintOldPoint, "#,##0")
        txt新.Text = Format(mintOldPoint, "0")

        cbo区分.Items.Clear()
        ' Only type 2 fills and enables the combo box and locks the text box, so the new value can
        ' come only from the table. Any other type lets the user type the value directly.
        If mintPoint_ChgType = 2 Then
            '換算表 (SUB:VALUE1) を一覧にする
            For Each dr As DataRow In mdtbPoint.Rows
                ' Items are added in row order, so SelectedIndex also indexes mdtbPoint.Rows in
                ' cbo区分_SelectedIndexChanged.
                cbo区分.Items.Add(Format(CInt(dr("SUB")), "0") & " : " & Format(CInt(dr("VALUE1")), "#,##0") & " P")
            Next
            cbo区分.Enabled = True
            txt新.ReadOnly = True
        Else
            cbo区分.Enabled = False
            txt新.ReadOnly = False
        End If
    End Sub

    Private Sub cbo区分_SelectedIndexChanged(sender As Object, e As EventArgs)
        If cbo区分.SelectedIndex < 0 Then Exit Sub
        ' The sum is taken in Long so that it cannot overflow Integer. For example, an old value
        ' of 1,500 and a VALUE1 of 300 give 1800. A sum above MAX_POINT is still shown here and is
        ' rejected only by 確定.
        Dim lngNew As Long = CLng(mintOldPoint) + CLng(mdtbPoint.Rows(cbo区分.SelectedIndex)("VALUE1"))
        txt新.Text = Format(lngNew, "0")
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' In type 2 a table row must be chosen. An empty table and an unselected combo box get
        ' different messages.
        If mintPoint_ChgType = 2 AndAlso cbo区分.SelectedIndex < 0 Then
            If cbo区分.Items.Count = 0 Then
                MessageBox.Show("ポイント換算表が登録されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("区分を選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cbo区分.Focus()
            End If
            Exit Sub
        End If
        Dim lngNew As Long
        ' Commas and surrounding spaces are removed before parsing, so "1,800" is accepted as
        ' 1800. Text that is not a number, a negative value or a value above MAX_POINT is rejected
        ' and selected for correction.
        If Not Long.TryParse(txt新.Text.Replace(",", "").Trim, lngNew) OrElse lngNew < 0 OrElse lngNew > MAX_POINT Then
            MessageBox.Show("入力は 0-999999999 です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt新.Focus()
            txt新.SelectAll()
            Exit Sub
        End If
        mintNewPoint = CInt(lngNew)
        mblnOutFlag = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mblnOutFlag = False
        Me.Close()
    End Sub

End Class
