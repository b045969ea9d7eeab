' Masters, lookups, pickers and operator sign-in (issue 4), through the program's own forms.
Imports System.Reflection

Public Class MasterTests

    ''' <summary>The user at the dialogs the program opens: a picker gets the row with the next code of mlstPick
    ''' chosen and 選択 pressed (0: キャンセル), a password prompt the next of mlstPassWord and OK, the free
    ''' selection the ticks of mlstTick and 選択.</summary>
    Private Class User
        Public mlstPick As New List(Of Long)
        Public mlstPassWord As New List(Of String)
        Public mlstTick As New List(Of Integer)
        Public mintPickers As Integer

        Public Sub Answer(ByVal frm As Form)
            If TypeOf frm Is frmMASTER_GET.mfrmMASTER_GET Then
                mintPickers += 1
                Dim lngCD As Long = mlstPick(0)
                mlstPick.RemoveAt(0)
                Dim dgv As DataGridView = Ctl(Of DataGridView)(frm, "dgvList")
                For Each r As DataGridViewRow In dgv.Rows
                    If CLng(r.Cells("CD").Value) = lngCD Then dgv.CurrentCell = r.Cells("NM")
                Next
                Ctl(Of Button)(frm, If(lngCD = 0, "btnCancel", "btnOK")).PerformClick()
            ElseIf TypeOf frm Is cls共通.mFrmPassWord Then
                Ctl(Of TextBox)(frm, "txtPassWord").Text = mlstPassWord(0)
                mlstPassWord.RemoveAt(0)
                Ctl(Of Button)(frm, "btnOK").PerformClick()
            ElseIf TypeOf frm Is FrmFreeSelection Then
                For Each r As DataGridViewRow In Ctl(Of DataGridView)(frm, "dgvFree").Rows
                    r.Cells("SEL").Value = If(mlstTick.Contains(CInt(r.Cells("SUBCD").Value)), 1, 0)
                Next
                Ctl(Of Button)(frm, "cmd選択").PerformClick()
            Else
                frm.DialogResult = DialogResult.Cancel
            End If
        End Sub
    End Class

    ' A key pressed in a box, as Windows hands it on: the box's command keys, then the form (KeyPreview), then the box
    Private Sub PressKey(ByVal box As Control, ByVal key As Keys, Optional ByVal usr As User = Nothing)
        box.Focus()
        Dim mi As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        Answering(Sub()
                      Dim msg As Message = Message.Create(box.Handle, &H100, New IntPtr(key), IntPtr.Zero)
                      If Not box.PreProcessMessage(msg) Then mi.Invoke(box, New Object() {msg})
                  End Sub, , AddressOf If(usr, New User).Answer)
    End Sub

    ' Types a value and presses Return, as the user leaves a field
    Private Sub Type(ByVal box As Control, ByVal strText As String)
        box.Focus()
        box.Text = strText
        PressKey(box, Keys.Return)
    End Sub

    ' F6 new mode (or F7 change mode) and a customer code: the tabs open for input
    Private Sub OpenCustomer(ByVal frm As mFrmH1001AFT, ByVal intKey As Integer, ByVal strCode As String)
        frm.CntFP.cntFkey_Down_Chk(intKey)
        Type(Ctl(Of Control)(frm, "txt顧客コード"), strCode)
    End Sub

    Private Function Box(ByVal page As Control, ByVal strName As String) As Control
        Return Ctl(Of Control)(page, strName)
    End Function

    '---------------------------------------------------------------------------------------------- jobs

    <Fact>
    Public Sub OperatorChangeAsksThePasswordAndSignsIn()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Rows("UPDATE TANTO SET TLEVEL = 3 WHERE CD = 2")
            Dim usr As New User
            usr.mlstPick.Add(2)
            usr.mlstPassWord.Add("5678")
            frm.CntFP.cntsubFP_Disp(2)
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(13), , AddressOf usr.Answer)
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
            OpenCustomer(frm, 6, "500")
            Dim usr As New User
            usr.mlstPick.AddRange({2, 2, 2, 1001, 5300001})
            Dim main As TabPageMain = frm.TabPageMain1
            PressKey(Box(main, "txt加入店"), Keys.Home, usr)
            PressKey(Box(main, "txt担当者"), Keys.Home, usr)
            PressKey(Box(main, "txt地区"), Keys.Home, usr)
            PressKey(Box(main, "txt履歴コード"), Keys.Home, usr)
            PressKey(Box(main, "txt郵便番号"), Keys.Home, usr)
            Assert.Equal(5, usr.mintPickers)
            Assert.Equal("駅前店", Box(main, "lbl加入店名").Text)
            Assert.Equal("佐藤 花子", Box(main, "lbl担当者名").Text)
            Assert.Equal("2", Box(main, "txt地区").Text)
            Assert.Equal("北地区", Box(main, "lbl地区名").Text)
            Assert.Equal("山田 一郎", Box(main, "lbl履歴名前").Text)
            Assert.Equal("大阪府大阪市北区", Box(main, "txt住所１").Text)
            Assert.Equal("梅田", Box(main, "txt住所２").Text)
            ' customer (221) on the UrikakePoint tab
            frm.Tab顧客.SelectedTab = frm.TabPageUrikakePoint1.Parent
            usr.mlstPick.Add(1001)
            PressKey(Box(frm.TabPageUrikakePoint1, "txt親番号"), Keys.Home, usr)
            Assert.Equal("1001", Box(frm.TabPageUrikakePoint1, "txt親番号").Text)
            Assert.Equal("山田 一郎", Box(frm.TabPageUrikakePoint1, "lbl親番号名").Text)
            ' store (3) in the search dialog
            Dim dlg As New Frm顧客検索(gobjCommDB)
            dlg.Show()
            Pump()
            usr.mlstPick.Add(2)
            PressKey(Box(dlg, "txt店舗"), Keys.Home, usr)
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
            OpenCustomer(frm, 6, "500")
            Dim main As TabPageMain = frm.TabPageMain1
            Type(Box(main, "txt加入店"), "2")
            Type(Box(main, "txt担当者"), "1")
            Type(Box(main, "txt地区"), "1")
            Assert.Equal("駅前店", Box(main, "lbl加入店名").Text)
            Assert.Equal("山田 太郎", Box(main, "lbl担当者名").Text)
            Assert.Equal("中央地区", Box(main, "lbl地区名").Text)
            frm.Tab顧客.SelectedTab = frm.TabPageUrikakePoint1.Parent
            Type(Box(frm.TabPageUrikakePoint1, "txt紹介者"), "1001")
            Assert.Equal("山田 一郎", Box(frm.TabPageUrikakePoint1, "lbl紹介者名").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PostcodeFillsTheAddress()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            OpenCustomer(frm, 6, "500")
            Type(Box(frm.TabPageMain1, "txt郵便番号"), "1000001")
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
            Assert.Equal("趣味*:", Box(info, "lbl自由1").Text.Trim)
            Assert.Equal("自動車 :", Box(info, "lbl保有1").Text)
            OpenCustomer(frm, 7, "1001")
            frm.Tab顧客.SelectedTab = info.Parent
            Dim usr As New User
            usr.mlstTick.AddRange({1, 3})
            Answering(Sub() Ctl(Of Button)(info, "btnFree1").PerformClick(), , AddressOf usr.Answer)
            Assert.Equal("釣り,園芸", Box(info, "lbl自由名1").Text)
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(12))
            Dim dt As DataTable = Rows("SELECT SUB FROM KMFSUB WHERE KAISYA = 1 AND CCD = 1001 AND MAIN = 91 ORDER BY SUB")
            Assert.Equal({1L, 3L}, dt.Rows.Cast(Of DataRow).Select(Function(r) CLng(r("SUB"))).ToArray())
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OthersTabListsTheCustomersCampaign()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            OpenCustomer(frm, 7, "1001")
            Dim dgv As DataGridView = Ctl(Of DataGridView)(frm.TabPageOthers1, "dgv企画")
            Assert.Equal(1, dgv.Rows.Count)
            Assert.Equal("春の感謝祭", dgv.Rows(0).Cells(1).Value)
            Assert.Equal("2025/03/01", dgv.Rows(0).Cells(2).Value)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EraFormHoldsTheEraTable()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Assert.Equal(5, GFrm元号変換.mdtbGENGO.Rows.Count)
            Assert.Equal("令和", GFrm元号変換.mdtbGENGO.Rows.Find(5)("NM"))
            Assert.Equal(5, GFrm元号変換.cboGengo.Items.Count)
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
            usr.mlstPick.AddRange({2, 0})
            usr.mlstPassWord.Add("1111")
            frm.CntFP.cntsubFP_Disp(2)
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(13), , AddressOf usr.Answer)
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
            OpenCustomer(frm, 6, "500")
            Dim main As TabPageMain = frm.TabPageMain1
            For Each t In {Tuple.Create("txt加入店", "lbl加入店名", "店舗未登録"),
                           Tuple.Create("txt担当者", "lbl担当者名", "担当者未登録"),
                           Tuple.Create("txt地区", "lbl地区名", "地区未登録")}
                Type(Box(main, t.Item1), "9")
                Assert.Equal(t.Item3, Box(main, t.Item2).Text)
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
    Public Sub ShortOrUnknownPostcodeIsRefusedAndUnknownEnablesRegistration()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            OpenCustomer(frm, 6, "500")
            Dim zip As Control = Box(frm.TabPageMain1, "txt郵便番号")
            Type(zip, "123")
            Assert.Equal({"郵便番号は５桁以上です。"}, glstMessages)
            Assert.Equal("", zip.Text)
            Assert.False(frm.CntFP.mcntFPintF_FUNC(15))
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
            OpenCustomer(frm, 6, "500")
            Dim usr As New User
            usr.mlstPick.AddRange({2, 0})
            PressKey(Box(frm.TabPageMain1, "txt加入店"), Keys.Home, usr)
            PressKey(Box(frm.TabPageMain1, "txt加入店"), Keys.Home, usr)
            Assert.Equal("2", Box(frm.TabPageMain1, "txt加入店").Text)
            Assert.Equal("駅前店", Box(frm.TabPageMain1, "lbl加入店名").Text)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
