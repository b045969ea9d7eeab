' 元号変換フォーム: 元号表 (SNAME 14) を Load 時に mdtbGENGO に読み込み、cboGengo に表示する
Public Class Frm元号変換
    Inherits System.Windows.Forms.Form

    ' 元号表 (列 CD, NM, VALUE1, VALUE2 は呼び出し側 Load で定義する)
    Public mdtbGENGO As New System.Data.DataTable
    Public cboGengo As New System.Windows.Forms.ComboBox

    Public Sub New()
        Me.Text = "元号変換"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(220, 50)
        cboGengo.DropDownStyle = ComboBoxStyle.DropDownList
        cboGengo.SetBounds(12, 12, 196, 24)
        Me.Controls.Add(cboGengo)
    End Sub

End Class
