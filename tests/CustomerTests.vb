' The customer jobs of the main form (code entry, new, auto-number, change, delete, purge, migration, F3/F1),
' run through its F-key panel on the seeded customers 1001 and 1002, then the rules they rest on.
Public Class CustomerTests

    ''' <summary>
    ''' Looks up the customer code box by its control name; Mode reads the mode label the same way,
    ''' whose texts the tests compare in full, brackets included.
    ''' </summary>
    Private Shared Function Code(frm As mFrmH1001AFT) As TextBox
        Return Ctl(Of TextBox)(frm, "txt顧客コード")
    End Function

    Private Shared Function Mode(frm As mFrmH1001AFT) As String
        Return Ctl(Of Label)(frm, "lbl処理区分").Text
    End Function

    ''' <summary>
    ''' Puts SELECT COUNT(*) in front of the given FROM clause and reads the single cell; the values
    ''' go on to Rows, and the queries below bind the first one as :P0.
    ''' </summary>
    Private Shared Function Count(strFrom As String, ParamArray values() As Object) As Long
        Return CLng(Rows("SELECT COUNT(*) " & strFrom, values).Rows(0)(0))
    End Function

    ''' <summary>
    ''' The business date as a yyyyMMdd number, taken once for the class; the SETDATE, HENDATE and
    ''' DELDATE stamps below are compared with it.
    ''' </summary>
    Private Shared ReadOnly Today As Long = CLng(Format(Now, "yyyyMMdd"))

    ''' <summary>
    ''' Free-mode code entry (F5): a 13-digit label is decoded to its customer code, the found
    ''' customer fills every tab and the mode turns to change; after F3 clears, an unknown code
    ''' turns the mode to new and locks the code box.
    ''' </summary>
    <Fact>
    Public Sub CodeEntryDecodesTheLabelFillsEveryTabAndFreeModeTurnsToChangeOrNew()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 5)
            ' Check digit: the first twelve digits weighted 1,3,1,3... from the left sum to 2 + 1
            ' + 1*3 = 6, so the digit is (10 - 6) mod 10 = 4; dropping the one-digit prefix and
            ' the check digit leaves 00000001001, that is 1001.
            EnterCode(frm, "2000000010014")        ' label 2 + 00000001001 + check digit
            Assert.Equal("1001", Code(frm).Text)
            Assert.Equal("[ 変更処理 ]", Mode(frm))
            Assert.Equal("山田 一郎", Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名").Text)
            Assert.Equal("ゴルフ", Ctl(Of Label)(frm.TabPageInfo1, "lbl自由名1").Text)
            ' The point box is read as a number; 120 is 1001's stored total, which the change test
            ' below also finds as the old point DATA1.
            Assert.Equal(120, frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText)
            Assert.Equal("山田 花子", Ctl(Of TextBox)(frm.TabPageFamily1, "txt家族名1").Text)
            Assert.Equal("山田 一郎", Ctl(Of TextBox)(frm.TabPageOthers1, "txt顧客名").Text)
            Press(frm, 3)
            Press(frm, 5)
            EnterCode(frm, "2001")
            Assert.Equal("[ 新規処理 ]", Mode(frm))
            Assert.False(Code(frm).Enabled)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 1001 is shown and cleared before new mode (F6) opens 2001, so the checks also cover state
    ''' left over from a previous customer; what is entered on each tab must reach KMF, KMFSUB, the
    ''' SKMF copy and a point history row.
    ''' </summary>
    <Fact>
    Public Sub NewCustomerIsRegisteredFromEveryTabWithSubRowsCopyAndPointHistory()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 7)
            EnterCode(frm, "1001")                  ' a customer with a 自由区分 shown first
            Press(frm, 3)
            Press(frm, 6)
            EnterCode(frm, "2001")
            Assert.True(Ctl(Of CheckBox)(frm.TabPageMain1, "chkメール送付").Checked)    ' its own default, not the birth date's
            Type(Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名"), "新規 三郎")
            Type(Ctl(Of TextBox)(frm.TabPageMain1, "txt電話番号"), "03-5555-6666")
            Ctl(Of TextBox)(frm.TabPageUrikakePoint1, "txt限度額").Text = "50000"
            frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = 50
            Type(Ctl(Of TextBox)(frm.TabPageFamily1, "txt家族名1"), "新規 四郎")
            Ctl(Of TextBox)(frm.TabPageOthers1, "txtメモ2").Text = "メモ"
            frm.Tab顧客.SelectedTab = DirectCast(frm.TabPageInfo1.Parent, TabPage)
            ' The free-class dialog is answered by ticking its first row; the single KMFSUB row
            ' above MAIN 90 asserted below, 92:1, rests on this one pick.
            Answering(Sub() Ctl(Of Button)(frm.TabPageInfo1, "btnFree2").PerformClick(), ,
                      Sub(dlg)
                          Ctl(Of DataGridView)(dlg, "dgvFree").Rows(0).Cells("SEL").Value = 1
                          dlg.DialogResult = DialogResult.OK
                      End Sub)
            ' F12 saves; glstMessages must hold exactly the one confirmation prompt, and the key
            ' panel's message line names the saved code.
            Press(frm, 12)
            Assert.Equal({"登録してもよろしいですか？"}, glstMessages)
            Assert.Equal("顧客コード : 2001を登録しました。", frm.CntFP.mcntFPstrMsg)
            Dim kmf As DataRow = Rows("SELECT * FROM KMF WHERE KAISYA = 1 AND CCD = 2001").Rows(0)
            ' With no history code typed, CD is expected to equal the customer code 2001, and
            ' SETDATE to be today.
            Assert.Equal({"新規 三郎", "03-5555-6666", "2001", "1", "50000", "50", "メモ", CStr(Today)},
                         {kmf("NM"), kmf("TEL"), CStr(kmf("CD")), CStr(kmf("TENPO")), CStr(kmf("GENDO")), CStr(kmf("POINT")),
                          kmf("MEMO2"), CStr(kmf("SETDATE"))})
            Assert.Equal({"92:1"}, Rows("SELECT MAIN || ':' || SUB FROM KMFSUB WHERE CCD = 2001 AND MAIN > 90").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            Assert.Equal("新規 四郎", Rows("SELECT NM FROM KMFSUB WHERE CCD = 2001 AND MAIN = 2 AND SUB = 1").Rows(0)(0))
            Assert.Equal("新規 三郎", Rows("SELECT NM FROM SKMF WHERE CCD = 2001 AND CD = 2001 AND DELFLAG = 0 AND SETDATE = :P0", Today).Rows(0)(0))
            ' KUBN 28 marks a point adjustment row; going from no points to 50, the difference
            ' DATA7 is 50.
            Assert.Equal(50L, Rows("SELECT DATA7 FROM URTZ WHERE CCD = 2001 AND KUBN = 28").Rows(0)(0))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' F6 then F2: with 1001 and 1002 seeded, the next code is 1002 + 1 = 1003; the code box locks,
    ''' the tabs open, and F12 can save it at once.
    ''' </summary>
    <Fact>
    Public Sub AutoNumberOpensTheHighestCodePlusOneForEntry()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            Press(frm, 2)
            Assert.Equal("1003", Code(frm).Text)
            Assert.False(Code(frm).Enabled)
            Assert.True(frm.Tab顧客.Enabled)
            Press(frm, 12)
            Assert.Equal("顧客コード : 1003を登録しました。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal(1L, Count("FROM KMF WHERE CCD = 1003"))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Change mode: a new name, a new history code 5001 and a point total raised from 120 to 150
    ''' must update KMF, the SKMF copy under the new history code and the KMFSUB rows, and write one
    ''' point history row.
    ''' </summary>
    <Fact>
    Public Sub ChangeUpdatesTheCustomerItsHistoryCodeSubRowsCopyAndPoints()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 7)
            EnterCode(frm, "1001")
            Type(Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名"), "山田 一朗")
            Type(Ctl(Of TextBox)(frm.TabPageMain1, "txt履歴コード"), "5001")
            frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = 150
            Press(frm, 12)
            Assert.Equal({"変更してもよろしいですか？"}, glstMessages)
            Assert.Equal("顧客コード : 1001を変更しました。", frm.CntFP.mcntFPstrMsg)
            Dim kmf As DataRow = Rows("SELECT * FROM KMF WHERE KAISYA = 1 AND CCD = 1001").Rows(0)
            ' SETDATE and UDATE keep their seeded values; only HENDATE takes today.
            Assert.Equal({"山田 一朗", "5001", "150", "20240401", "20250110", CStr(Today)},
                         {kmf("NM"), CStr(kmf("CD")), CStr(kmf("POINT")), CStr(kmf("SETDATE")), CStr(kmf("UDATE")), CStr(kmf("HENDATE"))})
            Assert.Equal(1L, Count("FROM KMFSUB WHERE CCD = 1001 AND MAIN = 91 AND SUB = 2"))
            Assert.Equal("山田 花子", Rows("SELECT NM FROM KMFSUB WHERE CCD = 1001 AND MAIN = 2 AND SUB = 1").Rows(0)(0))
            Assert.Equal("山田 一朗", Rows("SELECT NM FROM SKMF WHERE CCD = 1001 AND CD = 5001").Rows(0)(0))
            Dim urtz As DataRow = Rows("SELECT * FROM URTZ WHERE CCD = 1001").Rows(0)
            ' The history row carries the new history code in KYAKU, the old point 120 in DATA1,
            ' the new 150 in DATA5 and their difference 150 - 120 = 30 in DATA7.
            Assert.Equal({"5001", "120", "150", "30"}, {CStr(urtz("KYAKU")), CStr(urtz("DATA1")), CStr(urtz("DATA5")), CStr(urtz("DATA7"))})
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' F8 then F12 deletes softly: DELDATE becomes today on KMF and on both of 1001's KMFSUB rows,
    ''' and SKMF gets DELFLAG 1; with the points unchanged no URTZ row is written, and 1002 is left
    ''' alone.
    ''' </summary>
    <Fact>
    Public Sub DeleteStampsTheDeleteDateOnTheCustomerAndSubRowsAndFlagsTheCopy()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 8)
            EnterCode(frm, "1001")
            Press(frm, 12)
            Assert.Equal({"削除してもよろしいですか？"}, glstMessages)
            Assert.Equal("顧客コード : 1001を削除しました。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal(Today, Rows("SELECT DELDATE FROM KMF WHERE CCD = 1001").Rows(0)(0))
            Assert.Equal(2L, Count("FROM KMFSUB WHERE CCD = 1001 AND DELDATE = :P0", Today))
            Assert.Equal(1L, Rows("SELECT DELFLAG FROM SKMF WHERE CCD = 1001").Rows(0)(0))
            Assert.Equal(0L, Count("FROM URTZ"))          ' the points did not change
            Assert.Equal(0L, Rows("SELECT DELDATE FROM KMF WHERE CCD = 1002").Rows(0)(0))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Key 20 is Shift+F8 on the key panel (keys 13-24 are the shifted F1-F12) and turns the delete
    ''' mode into purge; two prompts come before the rows leave KMF, KMFSUB and SKMF.
    ''' </summary>
    <Fact>
    Public Sub PurgeAsksTwiceThenRemovesTheCustomerItsSubRowsAndCopy()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 8)
            Press(frm, 20)
            Assert.Equal("[ 消去処理 ]", Mode(frm))
            EnterCode(frm, "1001")
            Press(frm, 12)
            Assert.Equal("消去を実行しても良いですか", glstMessages(0))
            Assert.StartsWith("実行を行うとこの顧客は完全に消去され", glstMessages(1))
            Assert.Equal("顧客コード : 1001消去しました。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal(0L, Count("FROM KMF WHERE CCD = 1001"))
            Assert.Equal(0L, Count("FROM KMFSUB WHERE CCD = 1001"))
            Assert.Equal(0L, Count("FROM SKMF WHERE CCD = 1001"))
            Assert.Equal(1L, Count("FROM KMF WHERE CCD = 1002"))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Migration (F11 in new mode): the search dialog picks 1002, the point change offered after
    ''' the pick is cancelled, and saving 2001 takes over 1002's name, history code and 300 points
    ''' while 1002 is retired.
    ''' </summary>
    <Fact>
    Public Sub MigrationCarriesTheOldCustomerAndItsPointsOverAndRetiresIt()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "2001")
            Press(frm, 11, , Sub(dlg)
                                 If TypeOf dlg Is Frm顧客検索 Then
                                     Dim srch As Frm顧客検索 = DirectCast(dlg, Frm顧客検索)
                                     Ctl(Of TextBox)(srch, "txt顧客番号").Text = "1002"
                                     ' cntFkey_Down_Chk raises a key only while that key is
                                     ' enabled on the dialog's panel, so if F11 left F12 disabled
                                     ' the pick would be skipped without an error.
                                     srch.CntFP.cntFkey_Down_Chk(11)
                                     srch.CntFP.cntFkey_Down_Chk(12)
                                 Else
                                     dlg.DialogResult = DialogResult.Cancel     ' the point change offered after the pick
                                 End If
                             End Sub)
            Assert.Equal("鈴木 次郎", Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名").Text)
            Assert.Equal(300, frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText)
            Press(frm, 12)
            Assert.Equal("顧客コード : 2001を登録しました。", frm.CntFP.mcntFPstrMsg)
            Dim kmf As DataRow = Rows("SELECT * FROM KMF WHERE CCD = 2001").Rows(0)
            Assert.Equal({"鈴木 次郎", "1002", "300", "0"}, {kmf("NM"), CStr(kmf("CD")), CStr(kmf("POINT")), CStr(kmf("DELDATE"))})
            Dim old As DataRow = Rows("SELECT * FROM KMF WHERE CCD = 1002").Rows(0)
            Assert.Equal({"鈴木 次郎", "0", CStr(Today)}, {old("NM"), CStr(old("POINT")), CStr(old("DELDATE"))})
            Assert.Equal(1L, Rows("SELECT DELFLAG FROM SKMF WHERE CCD = 1002").Rows(0)(0))
            ' The points move as two history rows: 1002 goes from 300 to 0 (DATA7 = 0 - 300 =
            ' -300), and 2001 gains the same 300.
            Assert.Equal(-300L, Rows("SELECT DATA7 FROM URTZ WHERE CCD = 1002").Rows(0)(0))
            Assert.Equal(300L, Rows("SELECT DATA7 FROM URTZ WHERE CCD = 2001").Rows(0)(0))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' While a customer is open in change mode F1 is disabled; F3 clears the screen and reopens the
    ''' code box, after which F1 closes the form.
    ''' </summary>
    <Fact>
    Public Sub F3ClearsTheScreenAndF1Exits()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 7)
            EnterCode(frm, "1001")
            Assert.False(frm.CntFP.mcntFPintF_FUNC(1))
            Press(frm, 3)
            Assert.Equal("", Code(frm).Text)
            Assert.True(Code(frm).Enabled)
            Assert.Equal("", Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名").Text)
            Press(frm, 1)
            Assert.True(frm.IsDisposed)
        Finally
            ' When the test passes, F1 has already disposed the form, so it is closed here only if
            ' an assertion failed first.
            If Not frm.IsDisposed Then frm.Close()
        End Try
    End Sub

    ' ---- the rules the jobs rest on ----

    <Fact>
    Public Sub AnExistingCodeIsRefusedInNewModeAndAnUnknownOneInChange()
        ' In new mode an existing code is refused, and in change mode an unknown one; each time
        ' the message is shown and the code box is emptied.
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 6)
            EnterCode(frm, "1001")
            Assert.Equal({"顧客コード 1001 は既に登録されています。"}, glstMessages)
            Assert.Equal("", Code(frm).Text)
            Press(frm, 7)
            EnterCode(frm, "9999")
            Assert.Equal({"顧客コード 9999 は登録されていません。"}, glstMessages)
            Assert.Equal("", Code(frm).Text)
            ' Neither refusal writes anything: KMF still holds only the two seeded customers.
            Assert.Equal(2L, Count("FROM KMF"))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' URTZ_GOKEI_RIREKI is dropped before the form opens, so the point total history insert fails;
    ''' the new KMF point must still be saved with no URTZ row left, and the second round with 160
    ''' shows that the form still saves after the failure.
    ''' </summary>
    <Fact>
    Public Sub AFailedPointHistoryWriteIsRolledBack()
        Dim frm As mFrmH1001AFT = OpenMainForm(Sub() Rows("DROP TABLE URTZ_GOKEI_RIREKI"))
        Try
            For Each intPoint As Integer In {150, 160}
                Press(frm, 7)
                EnterCode(frm, "1001")
                frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText = intPoint
                Press(frm, 12)
                Assert.Equal(CLng(intPoint), Rows("SELECT POINT FROM KMF WHERE CCD = 1001").Rows(0)(0))
                Assert.Equal(0L, Count("FROM URTZ"))
            Next
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The label from the first test with 5 in place of its check digit 4: the decoder stops with
    ''' its check-digit error, the code box stays open and the tabs stay locked.
    ''' </summary>
    <Fact>
    Public Sub ALabelWithAWrongCheckDigitIsRefused()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Press(frm, 5)
            EnterCode(frm, "2000000010015")
            Assert.Equal("チェックディジットエラーです。", frm.CntFP.mcntFPstrMsg)
            Assert.True(Code(frm).Enabled)
            Assert.False(frm.Tab顧客.Enabled)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' In change mode the typed delete date is stored on KMF and the KMFSUB rows, and SKMF's
    ''' DELFLAG follows it: 0 for no date, 1 for any date.
    ''' </summary>
    <Fact>
    Public Sub TheDeleteFlagFollowsTheDeleteDateEnteredInChangeMode()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            For Each strDate As String In {"2025/01/31", "0000/00/00"}
                Press(frm, 7)
                EnterCode(frm, "1001")
                Ctl(Of TextBox)(frm, "txt削除日").Text = strDate
                Press(frm, 12)
                ' Removing the slashes turns the typed text into the stored yyyyMMdd number, and
                ' 0000/00/00 gives 0.
                Dim lngDate As Long = CLng(strDate.Replace("/", ""))
                Assert.Equal(lngDate, Rows("SELECT DELDATE FROM KMF WHERE CCD = 1001").Rows(0)(0))
                Assert.Equal(lngDate, Rows("SELECT MAX(DELDATE) FROM KMFSUB WHERE CCD = 1001").Rows(0)(0))
                Assert.Equal(If(lngDate = 0, 0L, 1L), Rows("SELECT DELFLAG FROM SKMF WHERE CCD = 1001").Rows(0)(0))
            Next
        Finally
            frm.Close()
        End Try
    End Sub

End Class
