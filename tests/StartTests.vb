Imports Oracle.DataAccess.Client

Public Class StartTests

    <Fact>
    Public Sub MainFormOpensWithTheSignedInOperatorInTheHeader()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Assert.Equal("1", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("山田 太郎", frm.CntHP.mcntHP_NAME(9))
            Assert.Equal(5, frm.Tab顧客.TabPages.Count)
            Assert.Equal("終了", frm.CntFP.mcntFPstrB_NAME(1))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ProgramSqlRunsOnTheDatabaseStandIn()
        Dim frm As mFrmH1001AFT = OpenMainForm()
        Try
            Dim cmd As New OracleCommand("INSERT INTO KMF (KAISYA, CCD, CD, NM, ADDR1, ADDR3, DELDATE) VALUES (1, 7, 7, '山田花子', '東京都', '1-2', 0)", gobjCommDB.mcnnMate)
            cmd.ExecuteNonQuery()
            ' the customer search statement of Frm顧客検索, with a partial name
            Dim dlg As New Frm顧客検索(gobjCommDB)
            dlg.Show()
            Pump()
            Ctl(Of TextBox)(dlg, "txt名前").Text = "花子"
            Ctl(Of RadioButton)(dlg, "rbn名部分一致").Checked = True
            dlg.CntFP.cntFkey_Down_Chk(11)   ' F11 検索
            Dim dt As DataTable = DirectCast(Ctl(Of DataGridView)(dlg, "dgvBody").DataSource, DataTable)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("東京都1-2", dt.Rows(0)("ADDR"))
            Assert.Equal(" ", dt.Rows(0)("DELDATE"))
            dlg.Close()
            ' clsKMFSUB's family row, read back by its own statement
            Dim objSub As New clsKMFSUB(gobjCommDB)
            Assert.True(objSub.CommitFamilyInfo(7, 3, New clsKMFSUB.FamilyInfo("長女", "山田春子", 20100401, ""), 0))
            Dim family As clsKMFSUB.FamilyInfo = objSub.GetFamilyInfo(7, 3)
            Assert.Equal("山田春子", family.Name)
            Assert.Equal(20100401, family.BirthDay)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
