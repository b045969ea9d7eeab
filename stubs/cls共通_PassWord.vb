' Stand-in for the maker's password prompt (cls共通.mFrmPassWord): a small dialog returning the number typed.
Namespace Global.cls共通

    Public Class mFrmPassWord
        Inherits Form

        ' 入力されたパスワード (数値)。表示のたびに 0、キャンセルでも 0
        Public mintPassWord As Integer

        Private WithEvents txtPassWord As New TextBox
        Private WithEvents btnOK As New Button
        Private WithEvents btnCancel As New Button

        Public Sub New()
            Me.Text = "パスワード"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ShowInTaskbar = False
            Me.ClientSize = New Size(300, 100)

            Dim lbl As New Label With {.Text = "パスワード:", .AutoSize = True}
            lbl.SetBounds(12, 18, 90, 20)
            txtPassWord.SetBounds(110, 14, 170, 24)
            txtPassWord.PasswordChar = "*"c
            txtPassWord.MaxLength = 9
            btnOK.Text = "OK"
            btnOK.SetBounds(110, 56, 80, 28)
            btnCancel.Text = "キャンセル"
            btnCancel.SetBounds(200, 56, 80, 28)
            Me.Controls.AddRange(New Control() {lbl, txtPassWord, btnOK, btnCancel})
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        ' インスタンスは使い回されるので、表示のたびに前の入力を消す
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Me.Visible Then Exit Sub
            mintPassWord = 0
            txtPassWord.Text = ""
            txtPassWord.Focus()
        End Sub

        ' 数字だけ受け付ける
        Private Sub txtPassWord_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassWord.KeyPress
            If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then e.Handled = True
        End Sub

        Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
            Dim intValue As Integer
            If Not Integer.TryParse(txtPassWord.Text, intValue) Then intValue = 0
            mintPassWord = intValue
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            mintPassWord = 0
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

    End Class

End Namespace
