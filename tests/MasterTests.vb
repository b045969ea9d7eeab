' Masters, lookups, pickers and operator sign-in, through the program's own forms.

Public Class MasterTests

    ''' <summary>The user at the dialogs the program opens: a picker gets the row with the next code of mlstPick
    ''' chosen and 選択 pressed (0: キャンセル), a password prompt the next of mlstPassWord and OK, the free
    ''' selection a click on each box whose tick differs from mlstTick (the ticks shown kept in mlstShown) and 選択.</summary>
    Private Class User
        ''' <summary>
        ''' Codes are used from the front, one per picker; a picker that opens after the list is
        ''' empty throws at mlstPick(0).
        ''' </summary>
        Public mlstPick As New List(Of Long)
        Public mlstPassWord As New List(Of String)
        Public mlstTick As New List(Of Integer)
        ''' <summary>
        ''' Filled with the ticks as each row was before any click, so a test can see what was saved
        ''' earlier.
        ''' </summary>
        Public mlstShown As New List(Of Integer)
        ''' <summary>
        ''' Counts every picker answered, so a test can see that a picker reopened.
        ''' </summary>
        Public mintPickers As Integer

        Public Sub Answer(ByVal frm As Form)
            ' Any form other than these three dialog types is cancelled by the final Else.
            If TypeOf frm Is frmMASTER_GET.mfrmMASTER_GET Then
                mintPickers += 1
                Dim lngCD As Long = mlstPick(0)
                mlstPick.RemoveAt(0)
                Dim dgv As DataGridView = Fld(Of DataGridView)(frm, "dgvList")
                For Each r As DataGridViewRow In dgv.Rows
                    ' A matching row is made current through its NM cell; for code 0 no row is
                    ' expected to match, and btnCancel is pressed.
                    If CLng(r.Cells("CD").Value) = lngCD Then dgv.CurrentCell = r.Cells("NM")
                Next
                Fld(Of Button)(frm, If(lngCD = 0, "btnCancel", "btnOK")).PerformClick()
            ElseIf TypeOf frm Is cls共通.mFrmPassWord Then
                Fld(Of TextBox)(frm, "txtPassWord").Text = mlstPassWord(0)
                mlstPassWord.RemoveAt(0)
                Fld(Of Button)(frm, "btnOK").PerformClick()
            ElseIf TypeOf frm Is FrmFreeSelection Then
                Dim dgv As DataGridView = Ctl(Of DataGridView)(frm, "dgvFree")
                For Each r As DataGridViewRow In dgv.Rows
                    Dim intCD As Integer = CInt(r.Cells("SUBCD").Value)
                    ' Comparing with True.Equals counts a null or DBNull value as unticked instead
                    ' of throwing in a cast.
                    Dim blnTicked As Boolean = True.Equals(r.Cells("SEL").FormattedValue)
                    If blnTicked Then mlstShown.Add(intCD)
                    ' Only rows whose tick differs from the wanted set are clicked, so each click
                    ' toggles toward it: shown {2} with wanted {1, 3} clicks rows 1, 2 and 3,
                    ' turning 2 off.
                    If blnTicked <> mlstTick.Contains(intCD) Then
                        ' a left click in the middle of the box
                        Dim rct As Drawing.Rectangle = dgv.GetCellDisplayRectangle(r.Cells("SEL").ColumnIndex, r.Index, False)
                        ' Mouse messages carry y in the high 16 bits and x in the low 16: a cell
                        ' at X 100, W 20, Y 40, H 22 gives x 110, y 51 and lParam 51 << 16 Or 110
                        ' = 3342446.
                        Dim lParam As New IntPtr((rct.Y + rct.Height \ 2) << 16 Or (rct.X + rct.Width \ 2))
                        For Each intMsg As Integer In {&H201, &H202}
                            ' WM_LBUTTONDOWN (&H201) carries wParam 1 for the held left button and
                            ' WM_LBUTTONUP (&H202) carries 0, making a full click.
                            Deliver(dgv, Message.Create(dgv.Handle, intMsg, New IntPtr(If(intMsg = &H201, 1, 0)), lParam))
                        Next
                    End If
                Next
                Ctl(Of Button)(frm, "cmd選択").PerformClick()
            Else
                frm.DialogResult = DialogResult.Cancel
            End If
        End Sub
    End Class

    Private Function Box(ByVal page As Control, ByVal strName As String) As Control
        Return Ctl(Of Control)(page, strName)
    End Function

    '---------------------------------------------------------------------------------------------- jobs

    <Fact>
    Public Sub OperatorChangeAsksThePasswordAndSignsIn()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            ' Operator 2 gets level 3 so that the sign-in can be seen carrying that level into
            ' gintIni担当Level.
            Rows("UPDATE TANTO SET TLEVEL = 3 WHERE CD = 2")
            Dim usr As New User
            usr.mlstPick.Add(2)
            usr.mlstPassWord.Add("5678")
            ' F13 opens the operator picker; the answer picks 2 and then enters "5678" at the
            ' password prompt.
            Press(frm, 13, , AddressOf usr.Answer)
            ' Slots 8 and 9 of mcntHP_NAME show the signed-in operator's code and name.
            Assert.Equal("2", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("佐藤 花子", frm.CntHP.mcntHP_NAME(9))
            Assert.Equal(2L, glngIni担当者)
            Assert.Equal(3, gintIni担当Level)
            ' SNAME 999/169: only operator 1 may edit points
            Assert.False(Box(frm.TabPageUrikakePoint1, "txt最終ﾎﾟｲﾝﾄ").Enabled)
        Finally
            glngIni担当者 = 1   ' closing writes the operator to the settings for the next start
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HomeKeyPickersFillCodeAndName()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Dim usr As New User
            ' The five Home presses below use these codes in order: store 2, operator 2, district
            ' 2, history code 1001 and postcode 5300001.
            usr.mlstPick.AddRange({2, 2, 2, 1001, 5300001})
            Dim main As TabPageMain = frm.TabPageMain1
            PressKey(Box(main, "txt加入店"), Keys.Home, AddressOf usr.Answer)
            PressKey(Box(main, "txt担当者"), Keys.Home, AddressOf usr.Answer)
            PressKey(Box(main, "txt地区"), Keys.Home, AddressOf usr.Answer)
            PressKey(Box(main, "txt履歴コード"), Keys.Home, AddressOf usr.Answer)
            PressKey(Box(main, "txt郵便番号"), Keys.Home, AddressOf usr.Answer)
            Assert.Equal(5, usr.mintPickers)
            Assert.Equal("駅前店", Box(main, "lbl加入店名").Text)
            Assert.Equal("佐藤 花子", Box(main, "lbl担当者名").Text)
            Assert.Equal("2", Box(main, "txt地区").Text)
            Assert.Equal("北地区", Box(main, "lbl地区名").Text)
            Assert.Equal("山田 一郎", Box(main, "lbl履歴名前").Text)
            ' The postcode picker fills both address boxes; their names end in full-width digits.
            Assert.Equal("大阪府大阪市北区", Box(main, "txt住所１").Text)
            Assert.Equal("梅田", Box(main, "txt住所２").Text)
            ' customer (221) on the UrikakePoint tab
            frm.Tab顧客.SelectedTab = frm.TabPageUrikakePoint1.Parent
            usr.mlstPick.Add(1001)
            PressKey(Box(frm.TabPageUrikakePoint1, "txt親番号"), Keys.Home, AddressOf usr.Answer)
            Assert.Equal("1001", Box(frm.TabPageUrikakePoint1, "txt親番号").Text)
            Assert.Equal("山田 一郎", Box(frm.TabPageUrikakePoint1, "lbl親番号名").Text)
            ' store (3) in the search dialog
            Dim dlg As New Frm顧客検索(gobjCommDB)
            dlg.Show()
            Pump()
            usr.mlstPick.Add(2)
            PressKey(Box(dlg, "txt店舗"), Keys.Home, AddressOf usr.Answer)
            Assert.Equal("2", Box(dlg, "txt店舗").Text)
            dlg.Close()
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingACodeFieldShowsItsName()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Dim main As TabPageMain = frm.TabPageMain1
            Type(Box(main, "txt加入店"), "2")
            Type(Box(main, "txt担当者"), "1")
            Type(Box(main, "txt地区"), "1")
            ' Each code box shows its name in its label once the typed code is left.
            Assert.Equal("駅前店", Box(main, "lbl加入店名").Text)
            Assert.Equal("山田 太郎", Box(main, "lbl担当者名").Text)
            Assert.Equal("中央地区", Box(main, "lbl地区名").Text)
            frm.Tab顧客.SelectedTab = frm.TabPageUrikakePoint1.Parent
            Type(Box(frm.TabPageUrikakePoint1, "txt紹介者"), "1001")
            Assert.Equal("山田 一郎", Box(frm.TabPageUrikakePoint1, "lbl紹介者名").Text)
            frm.Tab顧客.SelectedTab = frm.TabPageMain1.Parent
            Dim txtRireki As Control = Box(main, "txt履歴コード")
            txtRireki.Focus()
            txtRireki.Text = "abc"
            ' the user switches to another window: the box loses the focus without a check
            Deliver(txtRireki, Message.Create(txtRireki.Handle, &H8, IntPtr.Zero, IntPtr.Zero))
            ' The label stays empty after "abc" loses the focus, with neither a name nor an error
            ' text.
            Assert.Equal("", Box(main, "lbl履歴名前").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PostcodeFillsTheAddress()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Type(Box(frm.TabPageMain1, "txt郵便番号"), "1000001")
            ' The seven digits are shown again with a hyphen after the third.
            Assert.Equal("100-0001", Box(frm.TabPageMain1, "txt郵便番号").Text)
            Assert.Equal("東京都千代田区", Box(frm.TabPageMain1, "txt住所１").Text)
            Assert.Equal("千代田", Box(frm.TabPageMain1, "txt住所２").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FreeClassificationsAreChosenAndSavedWithTheCustomer()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim info As TabPageInfo = frm.TabPageInfo1
            ' The free label is trimmed because it may carry padding; the 保有 label is compared as
            ' it is.
            Assert.Equal("趣味*:", Box(info, "lbl自由1").Text.Trim)
            Assert.Equal("自動車 :", Box(info, "lbl保有1").Text)
            Press(frm, 7)
            EnterCode(frm, "1001")
            frm.Tab顧客.SelectedTab = info.Parent
            Dim usr As New User
            usr.mlstTick.AddRange({1, 3})
            ' usr.Answer answers the free-selection dialog that btnFree1 opens.
            Answering(Sub() Ctl(Of Button)(info, "btnFree1").PerformClick(), , AddressOf usr.Answer)
            ' Only 2 was ticked before, so the answer clicked 1, 2 and 3 to reach {1, 3}.
            Assert.Equal({2}, usr.mlstShown)              ' ゴルフ, saved before
            ' The names of the chosen codes are shown in code order, separated by commas.
            Assert.Equal("釣り,園芸", Box(info, "lbl自由名1").Text)
            Press(frm, 12)
            ' After F12, the ticks are saved as one KMFSUB row per chosen code, under MAIN 91.
            Dim dt As DataTable = Rows("SELECT SUB FROM KMFSUB WHERE KAISYA = 1 AND CCD = 1001 AND MAIN = 91 ORDER BY SUB")
            Assert.Equal({1L, 3L}, dt.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("SUB"))).ToArray())
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OthersTabListsEveryCampaignOfTheCustomer()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 7)
            EnterCode(frm, "1001")
            Dim dgv As DataGridView = Ctl(Of DataGridView)(frm.TabPageOthers1, "dgv企画")
            ' Cell 1 of each row holds the campaign name and cell 2 its date, as a "yyyy/MM/dd"
            ' string.
            Assert.Equal({"春の感謝祭", "夏の大売出し"}, dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
            Assert.Equal("2025/03/01", dgv.Rows(0).Cells(2).Value)
        Finally
            frm.Close()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------------- rules

    <Fact>
    Public Sub WrongPasswordIsRefusedAndThePickerAsksAgain()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim usr As New User
            ' The picker picks 2, the wrong password sends it back, and 0 then cancels it, so two
            ' pickers open but only one password is used.
            usr.mlstPick.AddRange({2, 0})
            usr.mlstPassWord.Add("1111")
            Press(frm, 13, , AddressOf usr.Answer)
            Assert.Equal({"パスワードが違います。"}, glstMessages)
            Assert.Equal(2, usr.mintPickers)
            ' cancelled: operator 1 stays signed in
            Assert.Equal("1", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("山田 太郎", frm.CntHP.mcntHP_NAME(9))
            Assert.Equal(1L, glngIni担当者)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnknownCodesAreRefusedWithTheirMessage()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Dim main As TabPageMain = frm.TabPageMain1
            ' Each tuple gives a code box, its name label and the label text expected for the
            ' unknown code 9.
            For Each t In {Tuple.Create("txt加入店", "lbl加入店名", "店舗未登録"),
                           Tuple.Create("txt担当者", "lbl担当者名", "担当者未登録"),
                           Tuple.Create("txt地区", "lbl地区名", "地区未登録")}
                Type(Box(main, t.Item1), "9")
                Assert.Equal(t.Item3, Box(main, t.Item2).Text)
                ' A refused code keeps the focus in its box.
                Assert.True(Box(main, t.Item1).Focused)
                Type(Box(main, t.Item1), "0")
            Next
            frm.Tab顧客.SelectedTab = frm.TabPageUrikakePoint1.Parent
            Type(Box(frm.TabPageUrikakePoint1, "txt親番号"), "9")
            Assert.Equal("顧客未登録", Box(frm.TabPageUrikakePoint1, "lbl親番号名").Text)
            Assert.True(Box(frm.TabPageUrikakePoint1, "txt親番号").Focused)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnknownReferrerInThePagesLastFieldKeepsThePage()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 7)
            EnterCode(frm, "1002")
            Dim page As TabPageUrikakePoint = frm.TabPageUrikakePoint1
            frm.Tab顧客.SelectedTab = page.Parent
            ' The referrer box is the page's last field: an unknown code keeps both the page and
            ' the focus, and a known one moves on to the family tab.
            Type(Box(page, "txt紹介者"), "8888")
            Assert.Equal("顧客未登録", Box(page, "lbl紹介者名").Text)
            Assert.Same(page.Parent, frm.Tab顧客.SelectedTab)
            Assert.True(Box(page, "txt紹介者").Focused)
            Type(Box(page, "txt紹介者"), "1001")
            Assert.Same(frm.TabPageFamily1.Parent, frm.Tab顧客.SelectedTab)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShortOrUnknownPostcodeIsRefusedAndUnknownEnablesRegistration()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Dim zip As Control = Box(frm.TabPageMain1, "txt郵便番号")
            ' "123" is too short: it gives a message, clears the box and leaves F15 disabled.
            Type(zip, "123")
            Assert.Equal({"郵便番号は５桁以上です。"}, glstMessages)
            Assert.Equal("", zip.Text)
            Assert.False(frm.CntFP.mcntFPintF_FUNC(15))
            ' An unknown seven-digit code gives a different message, leaves the address empty and
            ' enables F15 for registration.
            Type(zip, "9999999")
            Assert.Equal({"郵便番号は未登録です。"}, glstMessages)
            Assert.Equal("", Box(frm.TabPageMain1, "txt住所１").Text)
            Assert.True(frm.CntFP.mcntFPintF_FUNC(15))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CancelledPickerChangesNothing()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "500")
            Dim usr As New User
            usr.mlstPick.AddRange({2, 0})
            ' The first press picks store 2 and the second cancels with 0, so the values from the
            ' first pick remain.
            PressKey(Box(frm.TabPageMain1, "txt加入店"), Keys.Home, AddressOf usr.Answer)
            PressKey(Box(frm.TabPageMain1, "txt加入店"), Keys.Home, AddressOf usr.Answer)
            Assert.Equal("2", Box(frm.TabPageMain1, "txt加入店").Text)
            Assert.Equal("駅前店", Box(frm.TabPageMain1, "lbl加入店名").Text)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
