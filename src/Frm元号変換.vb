' 元号変換フォーム: 元号表 (SNAME 14) は呼び出し側の Load で mdtbGENGO に読み込まれ、cboGengo に結び付けられる
Public Class Frm元号変換
    Inherits System.Windows.Forms.Form

    ' 元号表 (列 CD, NM, VALUE1, VALUE2 は呼び出し側 Load で定義する)
    Public mdtbGENGO As New System.Data.DataTable
    Public cboGengo As New System.Windows.Forms.ComboBox

End Class
