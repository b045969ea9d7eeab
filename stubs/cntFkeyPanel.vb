' Stand-in for the maker's function-key panel library (cntFkeyPanel): 24 keys on two pages of twelve buttons
' (F13-F24 = Shift+F1..F12), a message line, and the cntFkey_Down event for an enabled key or button.
Namespace Global.cntFkeyPanel

    Public Class cntFkeyPanel
        Inherits UserControl

        ' 添字 1-24 がキー番号（13-24 は Shift+F1..F12）
        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""

        Public btn01 As Button
        Public btn03 As Button

        Public Event cntFkey_Down(ByVal e As Integer)
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        Private mbtn(11) As Button
        Private mlbl(11) As Label
        Private mlblMsg As Label
        Private mintPage As Integer = 1
        Private mfrmOwner As Form

        Public Sub New()
            ' ボタンへのフォーカス移動をフォーム経由にして、入力中の項目の Validating を起こす
            Me.SetStyle(ControlStyles.ContainerControl, False)
            mlblMsg = New Label With {.AutoSize = False, .ForeColor = Color.Red}
            Me.Controls.Add(mlblMsg)
            For i As Integer = 0 To 11
                mlbl(i) = New Label With {.AutoSize = False, .TextAlign = ContentAlignment.BottomCenter}
                mbtn(i) = New Button With {.TabStop = False}
                AddHandler mbtn(i).Click, AddressOf subBtn_Click
                AddHandler mbtn(i).MouseEnter, AddressOf subBtn_MouseEnter
                AddHandler mbtn(i).MouseLeave, AddressOf subBtn_MouseLeave
                Me.Controls.Add(mlbl(i))
                Me.Controls.Add(mbtn(i))
            Next
            btn01 = mbtn(0)
            btn03 = mbtn(2)
            mcntFP_Init()
        End Sub

        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mintPage = 1
            cntsubFP_Disp(1)
            cntsubFP_Disp(5)
        End Sub

        ' 1:通常ページ 2:Shift ページ 5:メッセージ行
        Public Sub cntsubFP_Disp(ByVal n As Integer)
            If n = 5 Then
                mlblMsg.Text = mcntFPstrMsg
                Exit Sub
            End If
            If n <> 1 AndAlso n <> 2 Then Exit Sub
            mintPage = n
            For i As Integer = 0 To 11
                Dim k As Integer = (n - 1) * 12 + i + 1
                mlbl(i).Text = mcntFPstrL_NAME(k)
                mbtn(i).Text = mcntFPstrB_NAME(k)
                mbtn(i).BackColor = mcntFPcolBColor(k)
                mbtn(i).ForeColor = mcntFPcolFColor(k)
                mbtn(i).Enabled = mcntFPintF_FUNC(k)
            Next
        End Sub

        ' キー入力：1-12 は Shift 押下中（または Shift ページ表示中）なら 13-24。無効なキーは何もしない
        Public Sub cntFkey_Down_Chk(ByVal k As Integer)
            If k >= 1 AndAlso k <= 12 AndAlso ((Control.ModifierKeys And Keys.Shift) = Keys.Shift OrElse mintPage = 2) Then k += 12
            If k < 1 OrElse k > 24 Then Exit Sub
            If mcntFPintF_FUNC(k) Then RaiseEvent cntFkey_Down(k)
        End Sub

        Private Function fncキー番号(ByVal sender As Object) As Integer
            Return (mintPage - 1) * 12 + Array.IndexOf(mbtn, sender) + 1
        End Function

        Private Sub subBtn_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim k As Integer = fncキー番号(sender)
            If mcntFPintF_FUNC(k) Then RaiseEvent cntFkey_Down(k)
        End Sub

        Private Sub subBtn_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent cntFkey_Mouse(True, fncキー番号(sender))
        End Sub

        Private Sub subBtn_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent cntFkey_Mouse(False, fncキー番号(sender))
        End Sub

        ' 他の画面で Shift を離した時は、戻った時に通常ページへ
        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If mfrmOwner Is Nothing AndAlso Me.FindForm IsNot Nothing Then
                mfrmOwner = Me.FindForm
                AddHandler mfrmOwner.Activated, Sub()
                                                    If mintPage = 2 AndAlso (Control.ModifierKeys And Keys.Shift) <> Keys.Shift Then cntsubFP_Disp(1)
                                                End Sub
            End If
        End Sub

        ' 12 キーを 4 つずつの組に並べる
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mbtn(11) Is Nothing Then Exit Sub
            Dim w As Integer = (Me.ClientSize.Width - 24) \ 12
            mlblMsg.SetBounds(4, 2, Me.ClientSize.Width - 8, 20)
            For i As Integer = 0 To 11
                Dim x As Integer = 4 + i * w + (i \ 4) * 8
                mlbl(i).SetBounds(x, 22, w - 2, 16)
                mbtn(i).SetBounds(x, 38, w - 2, Math.Max(Me.ClientSize.Height - 42, 20))
            Next
        End Sub

    End Class

End Namespace
