Imports NnsTextBox

Public Class FieldEntryTests

    Private Function Box(ByVal parent As Control, ByVal strName As String) As NnsTextBox.NnsTextBox
        Return Ctl(Of NnsTextBox.NnsTextBox)(parent, strName)
    End Function

    ''' <summary>A new customer on the Main tab, as after typing an unknown code in free mode.</summary>
    Private Function NewCustomer(ByVal frm As mFrmH1001AFT) As NnsTextBox.NnsTextBox
        Dim txtCode As NnsTextBox.NnsTextBox = Box(frm, "txt顧客コード")
        EnterToHeader(frm, txtCode, "5")
        Assert.False(txtCode.Enabled)
        Return txtCode
    End Function

    <Fact>
    Public Sub CustomerCodeOutOfRangeOrNotANumberKeepsTheFocus()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim txtCode As NnsTextBox.NnsTextBox = Box(frm, "txt顧客コード")
            For Each strBad As String In {"0", "abc"}
                EnterToHeader(frm, txtCode, strBad)
                Assert.True(txtCode.Focused)
                Assert.True(txtCode.NnsErrValue)
                Assert.True(NnsTextBox.NnsTextBox.NnsErrValueSh)
            Next
            EnterToHeader(frm, txtCode, "5")
            Assert.False(txtCode.NnsErrValue)
            Assert.False(txtCode.Enabled)
            Assert.Equal("5", Box(frm.TabPageMain1, "txt履歴コード").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NameOverItsShiftJisByteLimitIsRefused()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            NewCustomer(frm)
            Dim txtName As NnsTextBox.NnsTextBox = Box(frm.TabPageMain1, "txt顧客名")
            Enter(txtName, "やまだたろうやまだたろうやまだた")   ' 16 characters, 32 bytes > 30
            Assert.True(txtName.Focused)
            Assert.True(txtName.NnsErrValue)
            Enter(txtName, "やまだたろうやまだたろうやまだ")     ' 30 bytes
            Assert.False(txtName.NnsErrValue)
            Assert.False(txtName.Focused)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DateBoxTakesRealDatesAsYyyyMmDdAndBlankAsNoDate()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            NewCustomer(frm)
            Dim txtBirth As NnsTextBox.NnsTextBox = Box(frm.TabPageMain1, "txt生年月日")
            Enter(txtBirth, "20240230")
            Assert.True(txtBirth.NnsErrValue)
            Enter(txtBirth, "19800115")
            Assert.Equal("1980/01/15", txtBirth.Text)
            Enter(txtBirth, "")
            Assert.False(txtBirth.NnsErrValue)
            Assert.Equal("", txtBirth.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TypedKanaInTheNameFillsTheKanaName()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            NewCustomer(frm)
            Dim txtName As NnsTextBox.NnsTextBox = Box(frm.TabPageMain1, "txt顧客名")
            txtName.Focus()
            ' the characters an IME hands over on commit (WM_CHAR), one by one
            Dim mi As Reflection.MethodInfo = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each c As Char In "やまだ"
                mi.Invoke(txtName, New Object() {Message.Create(txtName.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
            Next
            Pump()
            Assert.Equal("やまだ", txtName.Text)
            Assert.Equal("ﾔﾏﾀﾞ", Box(frm.TabPageMain1, "txtカナ名").Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RefusedValueStopsF12()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            NewCustomer(frm)
            Dim txtSex As NnsTextBox.NnsTextBox = Box(frm.TabPageMain1, "txt性別")
            txtSex.Focus()
            txtSex.Text = "5"
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(12))
            Assert.Empty(glstMessages)
            Assert.True(txtSex.Focused)
            Assert.Equal(0, Rows("SELECT * FROM KMF WHERE CCD = 5").Rows.Count)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BlankNumberBoxReadsZeroAtF12()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            NewCustomer(frm)
            frm.Tab顧客.SelectedIndex = 2
            Pump()
            Dim txtLimit As NnsTextBox.NnsTextBox = Box(frm.TabPageUrikakePoint1, "txt限度額")
            txtLimit.Focus()
            txtLimit.Text = ""
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(12), DialogResult.Yes)
            Assert.Equal(0D, CDec(Rows("SELECT GENDO FROM KMF WHERE CCD = 5").Rows(0)(0)))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShiftF5ReachesF17TheSettingsDialog()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim lstShown As New List(Of String)
            frm.CntFP.cntsubFP_Disp(2)
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(5), ,
                      Sub(dlg)
                          lstShown.Add(dlg.GetType.Name)
                          dlg.Close()
                      End Sub)
            Assert.Equal({"FrmH1001AFT_設定"}, lstShown)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DisabledKeyDoesNothing()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim lstShown As New List(Of String)
            Assert.False(frm.CntFP.mcntFPintF_FUNC(15))   ' Shift+F3 郵便登録, off until a postcode is unknown
            frm.CntFP.cntsubFP_Disp(2)
            Answering(Sub() frm.CntFP.cntFkey_Down_Chk(3), , Sub(dlg) lstShown.Add(dlg.GetType.Name))
            Assert.Empty(lstShown)
            Assert.Empty(glstMessages)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
