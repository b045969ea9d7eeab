Imports System.IO
Imports System.Text

' The dialogs of the main form, each opened by its key and answered as a user would.
Public Class DialogTests

    ''' <summary>Clicks the button with this caption.</summary>
    Private Shared Sub Click(ByVal frm As Form, ByVal strText As String)
        ' OfType searches only the form's direct child controls, and First throws if no button has
        ' exactly this caption, so a renamed or nested button fails the test at this point instead
        ' of being skipped.
        frm.Controls.OfType(Of Button).First(Function(b) b.Text = strText).PerformClick()
    End Sub

    ''' <summary>Answers each dialog once, outside the timer's tick so that the message boxes it opens are
    ''' answered too; a dialog still open afterwards is cancelled.</summary>
    Private Shared Function Once(ByVal act As Action(Of Form)) As Action(Of Form)
        ' Each call to Once gets its own lstDone, captured by the returned lambda, so a form that
        ' is handed to the same handler again is answered only the first time.
        Dim lstDone As New List(Of Form)
        Return Sub(f)
                   If lstDone.Contains(f) Then Exit Sub
                   lstDone.Add(f)
                   ' BeginInvoke queues the answer on the form's message loop and returns at once,
                   ' so the handler returns before act runs.
                   f.BeginInvoke(Sub()
                                     act(f)
                                     ' A dialog that act left open is ended by setting
                                     ' DialogResult, which closes a form shown with ShowDialog; a
                                     ' dialog that act already closed is not touched.
                                     If f.Visible Then f.DialogResult = DialogResult.Cancel
                                 End Sub)
               End Sub
    End Function

    ''' <summary>Reads a customer in change mode (F7, then the code).</summary>
    Private Shared Sub Change(ByVal frm As mFrmH1001AFT, ByVal lngCCD As Long)
        Press(frm, 7)
        EnterCode(frm, CStr(lngCCD))
    End Sub

    ''' <summary>F6 with a new code, then an unknown postcode on the Main tab (enables F15).</summary>
    Private Shared Function NewWithUnknownPostcode(ByVal frm As mFrmH1001AFT) As Control
        Press(frm, 6)
        EnterCode(frm, "31")
        ' The postcode box is found on the Main tab page, not on the form itself.
        Dim txtZip As Control = Ctl(Of Control)(frm.TabPageMain1, "txt郵便番号")
        Type(txtZip, "1500001")
        ' Asserting the message here makes the helper fail early if 1500001 is already registered,
        ' because the F15 test needs that unknown-postcode state.
        Assert.Equal({"郵便番号は未登録です。"}, glstMessages)
        Return txtZip
    End Function

    <Fact>
    Public Sub F11SearchReturnsThePickedCustomerToTheMainForm()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            ' Both customers are in store 1 and share "花子", so only the name condition can tell
            ' them apart; a search for "鈴木花" should leave one row.
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, TENPO) VALUES (1, 11, 11, '山田花子', 1)")
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, TENPO) VALUES (1, 12, 12, '鈴木花子', 1)")
            Dim intRows As Integer
            Press(frm, 11, handler:=Once(
                Sub(dlg)
                    Ctl(Of TextBox)(dlg, "txt名前").Text = "鈴木花"
                    Ctl(Of RadioButton)(dlg, "rbn名前方一致").Checked = True
                    ' cntFkey_Down_Chk(11) runs the dialog's search and (12) picks the current
                    ' row; RowCount is read between the two calls, while the result grid is still
                    ' filled.
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(11)
                    intRows = Ctl(Of DataGridView)(dlg, "dgvBody").RowCount
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(12)
                End Sub))
            Assert.Equal(1, intRows)
            Assert.Equal("12", Ctl(Of Control)(frm, "txt顧客コード").Text)
            Assert.Equal("鈴木花子", frm.TabPageMain1.Txt顧客名Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F9WritesTheCustomersToACsvFile()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, TEL) VALUES (1, 21, 21, '山田花子', '03-1111')")
            ' The CSV folder is removed first so that Single below sees only the file this export
            ' writes; a leftover KMF_001_*.csv would make Single throw.
            Dim strFolder As String = Path.Combine(gobjCommDB.mstrPATH, "CSV")
            If Directory.Exists(strFolder) Then Directory.Delete(strFolder, True)
            Press(frm, 9, handler:=Once(
                Sub(dlg)
                    Click(dlg, "出力")
                    Click(dlg, "終了")
                End Sub))
            ' The export is read back as Shift_JIS so that the Japanese name compares equal.
            Dim strLines() As String = File.ReadAllLines(Directory.GetFiles(strFolder, "KMF_001_*.csv").Single, Encoding.GetEncoding("Shift_JIS"))
            ' The header lists CD before CCD; the insert sets both to 21, so the row check cannot
            ' tell their order apart.
            Assert.StartsWith("KAISYA,CD,CCD,NM,KANA,TEL,", strLines(0))
            ' Text columns are quoted, including the empty KANA as "", while numbers are not;
            ' StartsWith leaves the trailing columns unchecked.
            Assert.StartsWith("1,21,21,""山田花子"","""",""03-1111"",", strLines(1))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F15RegistersAnUnknownPostcodeForTheNextLookup()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim txtZip As Control = NewWithUnknownPostcode(frm)
            Press(frm, 15, handler:=Once(
                Sub(dlg)
                    Fld(Of TextBox)(dlg, "txt住所1").Text = "東京都渋谷区"
                    Fld(Of TextBox)(dlg, "txt住所2").Text = "神宮前"
                    Click(dlg, "登録")
                End Sub))
            ' This name ends in a full-width digit, while the dialog's box above uses an ASCII 1,
            ' so copying one name for the other breaks the lookup.
            Dim txt住所1 As Control = Ctl(Of Control)(frm.TabPageMain1, "txt住所１")
            Assert.Equal("東京都渋谷区", txt住所1.Text)
            ' The second address part is stored in NM2 of the ZIPMF row keyed by the seven-digit
            ' code.
            Assert.Equal("神宮前", Rows("SELECT NM2 FROM ZIPMF WHERE CD = 1500001").Rows(0)(0))
            ' The address is cleared and the same postcode is typed again: no message and a
            ' refilled address show that the lookup now finds the registered row.
            txt住所1.Text = ""
            Type(txtZip, "1500001")
            Assert.Empty(glstMessages)
            Assert.Equal("東京都渋谷区", txt住所1.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F23ShowsTheCustomerInTheStoreDm()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, TEL, TENPO, TANTO) VALUES (1, 41, 41, '山田花子', '03-1111', 1, 1)")
            Change(frm, 41)
            Dim strShown As String = ""
            Press(frm, 23, handler:=Once(
                Sub(dlg)
                    ' The first top-level Label holds the whole shown text; it is copied before
                    ' 閉じる closes the dialog.
                    strShown = dlg.Controls.OfType(Of Label).First.Text
                    Click(dlg, "閉じる")
                End Sub))
            Assert.Contains("顧客コード : 41", strShown)
            Assert.Contains("山田花子", strShown)
            Assert.Contains("03-1111", strShown)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub F17SavesTheScreenDefinitionForTheNextStart()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        ' The path is built before Try so that Finally can delete the file the dialog writes.
        Dim strFile As String = Path.Combine(gobjCommDB.mstrPATH, "INI", "H1001AFT_顧客マスタメンテ.xml")
        Try
            Press(frm, 17, handler:=Once(
                Sub(dlg)
                    Dim grd As DataGridView = Fld(Of DataGridView)(dlg, "grd定義")
                    ' First throws if no definition row has 項目 = "Xml顧客名"; only that row's Name
                    ' cell is changed.
                    grd.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("項目").Value) = "Xml顧客名").Cells("Name").Value = "お名前 :"
                    Click(dlg, "保存")
                End Sub))
            Assert.Equal({"保存しました。次回起動時から有効になります。"}, glstMessages)
            ' The saved element begins with the new Name, followed by the entry's other values
            ' separated by commas.
            Assert.Contains("<Xml顧客名>お名前 :,0009,", File.ReadAllText(strFile, Encoding.GetEncoding("Shift_JIS")))
        Finally
            frm.Close()
            File.Delete(strFile)    ' the next start writes the default again
        End Try
    End Sub

    <Fact>
    Public Sub F22SetsTheNewPointsAndStampsTheDates()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, POINT) VALUES (1, 51, 51, '山田花子', 100)")
            Change(frm, 51)
            Press(frm, 22, handler:=Once(
                Sub(dlg)
                    Fld(Of TextBox)(dlg, "txt新").Text = "350"
                    Click(dlg, "確定")
                End Sub))
            Assert.Equal(350, frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText)
            Assert.Equal(Format(Now, "yyyy/MM/dd"), frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄ更新日Text)
        Finally
            frm.Close()
        End Try
    End Sub

    ' ---- the checks and branches the dialog jobs rest on ----

    <Fact>
    Public Sub SearchWithoutConditionOrMatchShowsTheProgramsMessages()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            ' Four searches give four messages in order: none with no condition, then phone "099",
            ' then store "x" with the phone cleared, then customer number " " with store "x" still
            ' set.
            Press(frm, 11, handler:=Once(
                Sub(dlg)
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(11)
                    Ctl(Of TextBox)(dlg, "txt電話").Text = "099"
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(11)
                    Ctl(Of TextBox)(dlg, "txt店舗").Text = "x"        ' not a number: matches no store
                    Ctl(Of TextBox)(dlg, "txt電話").Text = ""
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(11)
                    Ctl(Of TextBox)(dlg, "txt顧客番号").Text = " "    ' not a number: matches no customer
                    CType(dlg, Frm顧客検索).CntFP.cntFkey_Down_Chk(11)
                End Sub))
            Assert.Equal({"顧客抽出条件が入力されていません。", "該当のデータはありません。", "該当のデータはありません。",
                          "該当のデータはありません。"}, glstMessages)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsRefuseANonNumberAndKeepTheFile()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Dim strFile As String = Path.Combine(gobjCommDB.mstrPATH, "INI", "H1001AFT_顧客マスタメンテ.xml")
        Try
            ' The file is read before the dialog opens so that a refused save can be checked as
            ' leaving its text unchanged.
            Dim strBefore As String = File.ReadAllText(strFile)
            Press(frm, 17, handler:=Once(
                Sub(dlg)
                    ' Row 0 is the Xml会社 entry, as the expected message shows.
                    Fld(Of DataGridView)(dlg, "grd定義").Rows(0).Cells("Level").Value = "x"
                    Click(dlg, "保存")
                End Sub))
            Assert.Equal({"Xml会社 の Level は数値で入力してください。"}, glstMessages)
            Assert.Equal(strBefore, File.ReadAllText(strFile))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PointChangeOfType2NeedsAClassAndGivesItsPoints()
        ' The SNAME update for 999/155 is handed to OpenMainForm and selects the type-2 point
        ' change this test is about.
        Dim frm As mFrmH1001AFT = OpenMainForm(Sub() Rows("UPDATE SNAME SET VALUE1 = 2 WHERE MAIN = 999 AND SUB = 155"))
        Try
            Rows("INSERT INTO KMF (KAISYA, CCD, CD, NM, POINT) VALUES (1, 61, 61, '山田花子', 100)")
            Change(frm, 61)
            Press(frm, 22, handler:=Once(
                Sub(dlg)
                    ' The first 確定, with no class chosen, gives the only message; the second,
                    ' after class 1 is chosen, applies the change.
                    Click(dlg, "確定")
                    Fld(Of ComboBox)(dlg, "cbo区分").SelectedIndex = 1
                    Click(dlg, "確定")
                End Sub))
            Assert.Equal({"区分を選択してください。"}, glstMessages)
            ' txt新 is never filled, so the 1000 points come from the chosen class and not from a
            ' typed value or from the stored 100.
            Assert.Equal(1000, frm.TabPageUrikakePoint1.Txt最終ﾎﾟｲﾝﾄText)
        Finally
            ' The shared gdtbPoint is replaced with an empty table so that what this test loaded
            ' does not reach later tests.
            gdtbPoint = New DataTable
            frm.Close()
        End Try
    End Sub

End Class
