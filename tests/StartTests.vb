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

End Class
