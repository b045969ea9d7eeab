''' <summary>
''' Drives the main customer form through field entry rather than through dialogs. The first test
''' sends the characters of "やまだ" as raw WM_CHAR messages and checks that the kana box is filled.
''' The second opens the family tab when only the last definition entry's level is lowered. The
''' third checks that a value the sex box refuses stops F12 from saving, with no message. Each test
''' opens its own form and closes it in Finally.
''' </summary>
Public Class FieldEntryTests

    <Fact>
    Public Sub TypedKanaInTheNameFillsTheKanaName()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            EnterCode(frm, "5")
            Dim txtName As TextBox = Ctl(Of TextBox)(frm.TabPageMain1, "txt顧客名")
            txtName.Focus()
            ' the characters an IME hands over on commit (WM_CHAR), one by one
            For Each c As Char In "やまだ"
                ' Each character is sent to the focused box as wParam of WM_CHAR (&H102), with
                ' lParam zero, in the way committed IME text arrives.
                Deliver(txtName, Message.Create(txtName.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero))
            Next
            Pump()
            Assert.Equal("やまだ", txtName.Text)
            Assert.Equal("ﾔﾏﾀﾞ", Ctl(Of TextBox)(frm.TabPageMain1, "txtカナ名").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FamilyPageOpensWhenOnlyItsLastEntryIsAboveTheUsersLevel()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            gintIni端末Level = 1
            gintIni担当Level = 1
            Dim lst As List(Of FormDefineXml.項目) = New FormDefineXml(gobjCommDB).udtDataFamily
            ' Only the last family entry drops to level 0, below the level 1 given to both
            ' terminal and operator above.
            lst(lst.Count - 1).mintLevel = 0
            frm.TabPageFamily1.SetFormDefineXml(lst)
            Press(frm, 7)
            EnterCode(frm, "1001")
            frm.Tab顧客.SelectedTab = DirectCast(frm.TabPageFamily1.Parent, TabPage)
            Answering(Sub() Ctl(Of Control)(frm.TabPageFamily1, "txt家族名1").Focus())
            Assert.Empty(glstMessages)
            Assert.Same(frm.TabPageFamily1.Parent, frm.Tab顧客.SelectedTab)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RefusedValueStopsF12()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            EnterCode(frm, "5")
            Dim txtSex As TextBox = Ctl(Of TextBox)(frm.TabPageMain1, "txt性別")
            txtSex.Focus()
            txtSex.Text = "5"
            Press(frm, 12)
            Assert.Empty(glstMessages)
            Assert.True(txtSex.Focused)
            ' No KMF row for CCD 5 shows that F12 saved nothing.
            Assert.Equal(0, Rows("SELECT * FROM KMF WHERE CCD = 5").Rows.Count)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
