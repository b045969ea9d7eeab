' Stand-in for the maker's input text box library (NnsTextBox): a TextBox that checks text (Shift_JIS bytes),
' numbers, dates and times, keeps the focus on a refused value and reports it through NnsErrValue / NnsErrValueSh.
Imports System.ComponentModel
Imports System.Globalization

Namespace Global.NnsTextBox

    Public Class NnsTextBox
        Inherits System.Windows.Forms.TextBox

        ' 入力種別（画面ごとに呼び名が違うので同じ値の別名を並べる）
        Public Enum USE_MODE
            Non = 0
            NORMAL = 0
            FREE = 0
            TEXT_MODE = 0
            全て = 0
            文字 = 0
            BOTH = 0
            NML = 1
            数字 = 1
            Only_0_to_9 = 1
            [DATE] = 2
            DATE_MODE = 2
            日付 = 2
            時刻 = 3
            全角文字 = 4
            カタカナ = 5
        End Enum

        ' 文字種（各画面とも既定値のみ。変換はしない）
        Public Enum CHAR_MODE
            NONE = 0
            全角 = 0
            通常 = 0
            All_chara = 0
            KANA = 0
        End Enum

        ' IME の読み（ここでは入力されたかな）。空欄にされた時は ""
        Public Event NnsFurigana(ByVal strFurigana As String)

        ' 全ボックス共通：エラー中フラグ / チェック有効スイッチ
        Public Shared Property NnsErrValueSh As Boolean = False
        Public Shared Property NnsExitCheckSh As Boolean = True

        Public Property NnsMode As USE_MODE = USE_MODE.Non
        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.NONE
        Public Property NnsFormat As String = ""
        Public Property NnsDecimal As Integer = 0
        Public Property NnsMaxByte As Integer = 0
        Public Property NnsMaxValue As Decimal = 0D
        Public Property NnsMinValue As Decimal = 0D
        Public Property NnsDefault As String = ""
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean = False
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean = True
        Public Property NnsExitCheck As Boolean = True
        Public Property NnsErrValue As Boolean = False
        Public Property Nnsﾏｲﾅｽ As Boolean = False

        Private Shared ReadOnly mencSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Private mtipMsg As ToolTip

        Private ReadOnly Property pblnText As Boolean
            Get
                Return NnsMode = USE_MODE.Non OrElse NnsMode = USE_MODE.全角文字 OrElse NnsMode = USE_MODE.カタカナ
            End Get
        End Property

        ' 全角の英数記号を半角に
        Private Shared Function fncNarrow(ByVal s As String) As String
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In s
                If c >= ChrW(&HFF01) AndAlso c <= ChrW(&HFF5E) Then c = ChrW(AscW(c) - &HFEE0)
                sb.Append(c)
            Next
            Return sb.ToString.Trim
        End Function

        ' 内容のチェック。正しければ表示形式に整えて True
        Private Function fncCheck() As Boolean
            Dim s As String = Me.Text
            If s.Trim = "" AndAlso NnsDefault <> "" Then s = NnsDefault
            Dim t As String = fncNarrow(s)

            Select Case NnsMode
                Case USE_MODE.NML
                    t = t.Replace(",", "")
                    ' 空欄は 0 が範囲内なら 0（呼出側は CInt/CDec で読むため）
                    If t = "" AndAlso NnsMinValue <= 0 Then t = "0"
                    If t <> "" Then
                        Dim dec As Decimal
                        If Not Decimal.TryParse(t, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint,
                                                CultureInfo.InvariantCulture, dec) Then Return False
                        If dec < 0 AndAlso Not Nnsﾏｲﾅｽ Then Return False
                        If Decimal.Round(dec, Math.Max(NnsDecimal, 0)) <> dec Then Return False
                        If (NnsMaxValue <> 0 OrElse NnsMinValue <> 0) AndAlso (dec < NnsMinValue OrElse dec > NnsMaxValue) Then Return False
                        If NnsFormat <> "" Then t = Format(dec, NnsFormat)
                    End If
                    s = t
                Case USE_MODE.DATE
                    ' 空欄・0000/00/00 は日付なし
                    Dim d As DateTime
                    If t.Replace("/", "").Trim("0"c) = "" Then
                        If t <> "" Then s = "0000/00/00" Else s = ""
                    ElseIf DateTime.TryParseExact(t, New String() {"yyyyMMdd", "yyyy/M/d"}, CultureInfo.InvariantCulture,
                                                  DateTimeStyles.None, d) Then
                        s = d.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
                    Else
                        Return False
                    End If
                Case USE_MODE.時刻
                    t = t.Replace(":", "")
                    If t <> "" Then
                        If t.Length > 6 OrElse Not t.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then Return False
                        If t.Length Mod 2 = 1 Then t = "0" & t
                        t = t.PadRight(6, "0"c)
                        If CInt(t.Substring(0, 2)) > 23 OrElse CInt(t.Substring(2, 2)) > 59 OrElse CInt(t.Substring(4, 2)) > 59 Then Return False
                        t = t.Substring(0, 2) & ":" & t.Substring(2, 2) & ":" & t.Substring(4, 2)
                    End If
                    s = t
                Case Else
                    If NnsMaxByte > 0 AndAlso mencSJIS.GetByteCount(s) > NnsMaxByte Then Return False
            End Select

            If s <> Me.Text Then Me.Text = s
            Return True
        End Function

        ' 離脱時チェック。チェック無効・読取専用は常に通す。拒否なら NnsMsg を表示
        Private Function fncExitCheck() As Boolean
            If Not (NnsExitCheck AndAlso NnsExitCheckSh) OrElse Me.ReadOnly Then
                NnsErrValue = False
                Return True
            End If
            NnsErrValue = Not fncCheck()
            If NnsErrValue Then
                If mtipMsg Is Nothing Then mtipMsg = New ToolTip
                mtipMsg.Show(If(NnsMsg <> "", NnsMsg, "入力値が正しくありません。"), Me, 0, Me.Height, 3000)
                Me.SelectAll()
            ElseIf mtipMsg IsNot Nothing Then
                mtipMsg.Hide(Me)
            End If
            Return Not NnsErrValue
        End Function

        ' Enter：フォームの KeyDown より先にチェックする。拒否ならキーを捨ててフォーカスを留める
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                If Not fncExitCheck() Then
                    NnsErrValueSh = True
                    Return True
                End If
                NnsErrValueSh = False
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ' フォーム側で処理されなかった Enter：NnsNextFocus なら次の項目へ
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.KeyCode <> Keys.Enter OrElse e.Modifiers <> Keys.None Then Exit Sub
            If NnsNextFocus AndAlso Me.Focused AndAlso Me.FindForm IsNot Nothing Then
                Me.FindForm.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled Then Exit Sub
            Dim c As Char = e.KeyChar
            If c = ControlChars.Cr Then
                e.Handled = NnsNextFocus OrElse Not (Me.Multiline AndAlso Me.AcceptsReturn)
            ElseIf Not Char.IsControl(c) Then
                If NnsOnlyChar <> "" AndAlso NnsOnlyChar.IndexOf(c) < 0 Then
                    e.Handled = True
                ElseIf pblnText AndAlso NnsMaxByte > 0 AndAlso
                       mencSJIS.GetByteCount(Me.Text.Remove(Me.SelectionStart, Me.SelectionLength) & c) > NnsMaxByte Then
                    e.Handled = True
                ElseIf (c >= ChrW(&H3041) AndAlso c <= ChrW(&H30FC)) OrElse (c >= ChrW(&HFF66) AndAlso c <= ChrW(&HFF9F)) Then
                    RaiseEvent NnsFurigana(c.ToString)
                End If
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Me.Text = "" AndAlso Me.Focused Then RaiseEvent NnsFurigana("")
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then Me.SelectAll()
        End Sub

        ' 離脱：先に判定し、呼出側の Validating の後で共有フラグを立てる
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Dim blnOK As Boolean = fncExitCheck()
            If blnOK Then NnsErrValueSh = False
            MyBase.OnValidating(e)
            If Not blnOK Then
                NnsErrValueSh = True
                e.Cancel = True
            End If
        End Sub

    End Class

End Namespace
