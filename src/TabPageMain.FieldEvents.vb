' Handles the field events of the main tab page of a customer entry form. On entering a field, it
' skips fields marked display-only or shows that field's memo. The code-field validators for
' postal code, store, staff and district look up names and cancel validation on bad input. These
' four validators share the static flag NnsTextBox.NnsTextBox.NnsErrValueSh: each resets it on
' entry, sets it True when it cancels, and does nothing when its own box reports NnsErrValue. The
' customer name is copied to the parent form on losing focus, and phone, fax and mobile boxes
' filter keystrokes through one shared function.
Imports System.ComponentModel

Partial Public Class TabPageMain
    Inherits System.Windows.Forms.UserControl

#Region "共通処理"

    ''' <summary>
    ''' 項目入力エリアスタート
    ''' ステータスバーの更新及び、F6:項目定義ファイルの項目定義値を設定
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>F6押下により終端操作を可能とする為</remarks>
    Private Sub subOnEnter(sender As Object, e As EventArgs)

        Dim objControl As System.Windows.Forms.Control = sender
        ' The control's Tag carries its field definition; controls with no definition get neither
        ' skipping nor a memo.
        Dim objItemDefine As FormDefineXml.項目 = objControl.Tag
        If objItemDefine Is Nothing Then
            Return
        End If

        ' A tab-stop value of 0 marks a display-only field, so focus is pushed forward to the next
        ' tab-stop control, searching nested containers and wrapping at the end.
        If objItemDefine.mintTabStop = 0 Then
            '　'項目定義ファイルで「表示のみ」の場合　
            SelectNextControl(ActiveControl, True, True, True, True)
        Else
            ' The parent form must be mFrmH1001AFT; the DirectCast throws for any other parent.
            DirectCast(ParentForm, mFrmH1001AFT).ShowMemo(objItemDefine.mstrMemo1)
        End If

    End Sub


    ''' <summary>
    ''' テキストボックス入力項目終端
    ''' 全選択を解除
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks></remarks>
    Private Sub subTextBox_Leave(sender As Object, e As EventArgs)

        Dim objTextBox As System.Windows.Forms.TextBox = sender
        'メソッドが無いのでプロパティの更新で選択解除
        objTextBox.SelectionLength = 0

    End Sub

#End Region


#Region "明細ボックス関連イベント"

    ''' <summary>
    ''' 項目入力エリアを離れる
    ''' 次画面へデータを送る
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>統一ルール？？</remarks>
    Private Sub txt顧客名_LostFocus(sender As Object, e As EventArgs) Handles txt顧客名.LostFocus

        ' This runs on every loss of focus, so the parent receives the name even when it is
        ' unchanged.
        DirectCast(ParentForm, mFrmH1001AFT).SetTxt顧客名Text(txt顧客名.Text)

    End Sub

    ''' <summary>
    ''' 漢字項目特殊イベント
    ''' </summary>
    ''' <param name="strFurigana">ふりがな文字列</param>
    ''' <remarks>
    ''' フリガナが有る時
    ''' 変換された文字列をそのままふりがなテキストボックスへ追加する
    ''' フリガナが無い時
    ''' ふりがなテキストボックスを空にする
    ''' </remarks>
    Private Sub txt顧客名_NnsFurigana(strFurigana As String) Handles txt顧客名.NnsFurigana

        If strFurigana <> "" Then
            ' The new reading is appended, not assigned, so successive conversions build up the
            ' kana name. Hiragana becomes katakana and then half-width. Only the appended piece is
            ' cut to 32 characters, and half-width voiced marks count as separate characters, so
            ' "だ" becomes two.
            txtカナ名.Text += Strings.Left(StrConv(StrConv(strFurigana, vbKatakana), vbNarrow), 32)
        Else
            txtカナ名.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' 郵便番号
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks></remarks>
    Private Sub txt郵便番号_Validating(sender As Object, e As CancelEventArgs) _
                                            Handles txt郵便番号.Validating
        Dim intZipKey As Integer

        'SHIFT+F6対策（2重動作防止）
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        ' A box already flagged in error skips lookup so the same failure is not reported twice.
        If txt郵便番号.NnsErrValue Then Exit Sub

        ' Hyphens are dropped and Val reads the leading digits, so "123-4567" gives 1234567. Text
        ' that is not numeric gives 0.
        Dim strNewValue As String = Replace(txt郵便番号.Text, "-", "")
        intZipKey = Val(strNewValue)

        'nullの場合は処理を抜ける
        If strNewValue = "" Then
            Exit Sub
        End If

        ' Leading zeros are lost before this check, so "1234" is rejected but "0012345" reads as
        ' 12345 and passes, later formatted as "001-2345".
        If intZipKey < 10000 Then
            MsgBox("郵便番号は５桁以上です。", vbOKOnly, "注意")
            txt郵便番号.Text = ""
            ' The box is cleared and cancelling keeps focus here, and the shared flag records that
            ' this field failed.
            e.Cancel = True
            NnsTextBox.NnsTextBox.NnsErrValueSh = True
        Else
            ' Reformats the stored number, so 1234567 is shown as "123-4567" whatever hyphens were
            ' typed.
            txt郵便番号.Text = Format(intZipKey, "000-0000")

            'データが有れば取得する
            ReDim gobjZipmf.mudtZIPMF(0)
            ' The lookup takes its key from slot 0 of the freshly sized one-element array and, on
            ' success, leaves the address names in that same slot.
            gobjZipmf.mudtZIPMF(0).mintCD = intZipKey

            If (gobjZipmf.fnc郵便番号_get() = True) Then
                '住所１
                If txt住所１.Text.Trim = vbNullString Then
                    ' Address fields are only filled when blank, so text the user typed is never
                    ' overwritten.
                    txt住所１.Text = gobjZipmf.mudtZIPMF(0).mstrNM1.Trim
                End If
                '住所２
                If txt住所２.Text.Trim = vbNullString Then
                    txt住所２.Text = gobjZipmf.mudtZIPMF(0).mstrNM2.Trim
                End If
            Else
                ' An unregistered code is reported but validation is not cancelled, so the
                ' formatted code stays and focus can still leave.
                MsgBox("郵便番号は未登録です。", vbOKOnly, "エラー")
                'フッダー呼び出し
                DirectCast(ParentForm(), mFrmH1001AFT).FkeyRefresh(F郵便, True)
            End If

        End If

    End Sub

    ''' <summary>
    ''' 加入店
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>SHIFT-F6未対応</remarks>
    Private Sub txt加入店_Validating(sender As Object, e As CancelEventArgs) _
            Handles txt加入店.Validating

        Dim strTenpoName As String = ""
        Dim intKEY As Integer

        'SHIFT+F6対策（2重動作防止）
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        If txt加入店.NnsErrValue Then Exit Sub

        ' Blank, zero or non-numeric input all read as 0 and mean "no store", which clears the
        ' name and passes validation.
        intKEY = Val(txt加入店.Text)

        If intKEY = 0 Then
            '店舗に０登録
            lbl加入店名.Text = vbNullString

        Else
            strTenpoName = fncGetTenpoName(intKEY).Trim

            ' An empty name after trimming means the code is unknown; the label shows the message
            ' and focus is held.
            If strTenpoName = vbNullString Then
                lbl加入店名.Text = "店舗未登録"
                e.Cancel = True
                NnsTextBox.NnsTextBox.NnsErrValueSh = True
            Else
                lbl加入店名.Text = strTenpoName
            End If
        End If

    End Sub

    ''' <summary>
    ''' 担当者
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>SHIFT-F6未対応</remarks>
    Private Sub txt担当者_Validating(sender As Object, e As CancelEventArgs) _
            Handles txt担当者.Validating

        Dim strTantoName As String
        Dim intKEY As Integer

        'SHIFT+F6対策（2重動作防止）
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        If txt担当者.NnsErrValue Then Exit Sub

        ' Same rule as the store code: 0 clears the name, a non-zero code must resolve to a name
        ' or validation is cancelled.
        intKEY = Val(txt担当者.Text)

        If intKEY = 0 Then
            '担当者に０登録
            lbl担当者名.Text = vbNullString

        Else
            strTantoName = fncGetTantoName(intKEY).Trim

            If strTantoName = vbNullString Then
                lbl担当者名.Text = "担当者未登録"
                e.Cancel = True
                NnsTextBox.NnsTextBox.NnsErrValueSh = True
            Else
                lbl担当者名.Text = strTantoName
            End If
        End If

    End Sub

    ''' <summary>
    ''' 地区
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>SHIFT-F6未対応</remarks>
    Private Sub txt地区_Validating(sender As Object, e As CancelEventArgs) _
            Handles txt地区.Validating

        Dim strSNAME As String
        Dim intKEY As Integer

        'SHIFT+F6対策（2重動作防止）
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        If txt地区.NnsErrValue Then Exit Sub

        intKEY = Val(txt地区.Text)

        If intKEY = 0 Then
            '地区に０登録
            lbl地区名.Text = vbNullString

        Else
            ' The district name comes from the shared name lookup keyed by C_Main_地区 and, unlike
            ' the store and staff names, is not trimmed before the blank check.
            strSNAME = fncGetSName(C_Main_地区, intKEY)

            If strSNAME = vbNullString Then
                lbl地区名.Text = "地区未登録"
                e.Cancel = True
                NnsTextBox.NnsTextBox.NnsErrValueSh = True
            Else
                lbl地区名.Text = strSNAME
            End If
        End If

    End Sub


    ''' <summary>
    ''' 関連履歴コード
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks></remarks>
    Private Sub txt履歴コード_LostFocus(sender As Object, e As EventArgs) Handles txt履歴コード.LostFocus

        ' An empty code leaves the label as it was, so an earlier name stays on screen.
        If (txt履歴コード.Text = vbNullString) Then
            Exit Sub
        End If

        Dim lng履歴コード As Long
        ' Non-numeric text reads as 0, whose name is blank.
        lng履歴コード = Val(txt履歴コード.Text)
        lbl履歴名前.Text = fncGet顧客名(lng履歴コード)

    End Sub

#End Region


#Region "キーコントロール"

    ''' <summary>
    ''' キー制御
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>制御内容は【関数】を確認すること</remarks>
    Private Sub txt電話番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt電話番号.KeyPress
        DebugLog("e.KeyChar=" & e.KeyChar)
        ' Setting Handled to True makes the text box discard the character.
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    ''' <summary>
    ''' キー制御
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>制御内容は【関数】を確認すること</remarks>
    Private Sub txtFAX番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFAX番号.KeyPress
        DebugLog("e.KeyChar=" & e.KeyChar)
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub

    ''' <summary>
    ''' キー制御
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks>制御内容は【関数】を確認すること</remarks>
    Private Sub txt携帯番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt携帯番号.KeyPress
        DebugLog("e.KeyChar=" & e.KeyChar)
        e.Handled = fncKeyControl(sender, e.KeyChar)
    End Sub


    ''' <summary>
    ''' キー制御
    ''' </summary>
    ''' <param name="objtext">対象オブジェクト</param>
    ''' <param name="KeyChar">キー文字列</param>
    ''' <returns>True:キー無効／False:キー有効</returns>
    ''' <remarks>**.KeyPressイベント</remarks>
    Private Function fncKeyControl(ByRef objtext As Object, ByRef KeyChar As Char) As Boolean

        fncKeyControl = False

        ' Backspace and hyphen are let through. Every other character outside '0' to '9' is
        ' discarded, including letters, parentheses, spaces and control characters such as Enter
        ' (13). For example, '7' is kept and 'a' is dropped.
        Select Case KeyChar
            Case Chr(Keys.Back) : Exit Function     'バックスペース
            Case "-"c : Exit Function               'マイナス

            Case Is < "0", Is > "9"             '数字以外はキャンセル
                fncKeyControl = True
        End Select

    End Function
#End Region


#Region "キー操作関連イベント"

    ''' <summary>
    ''' 左右カーソル機能設定
    ''' </summary>
    ''' <param name="sender">対象オブジェクト</param>
    ''' <param name="e">イベント内容</param>
    ''' <remarks></remarks>
    Private Sub MePreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)

        '左右カーソルキーに機能を設定
        Select Case e.KeyCode
            ' Marking these keys as input keys sends them to the control's own key handling
            ' instead of letting the form use them to move focus.
            Case Keys.Up, Keys.Left, Keys.Right, Keys.Down, Keys.Tab
                e.IsInputKey = True
        End Select

    End Sub

#End Region

End Class
