''' <summary>
''' Checks both ways the main form can start: OpenMainForm opens it on a fresh database, and the
''' header, tab count and function-key label are read back; a start without settings must show one
''' message box, which Answering acknowledges, and must leave the form disposed.
''' </summary>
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
    Public Sub AStartWithoutItsSettingsSaysSoAndCloses()
        ' Load's own start, as no calling menu opened the database; the test host's folder holds no settings.
        If gobjCommDB IsNot Nothing Then gobjCommDB.mcnnMate.Close()
        ' Unlike OpenMainForm, no path is set and pfc共通開始 isn't called, so Load has to open the
        ' database itself.
        gobjCommDB = New clsCommDB.mclsCommDB
        mcnnMate = gobjCommDB.mcnnMate
        Dim frm As New mFrmH1001AFT
        Try
            Answering(Sub() frm.Show())
            Assert.Equal({"プログラム開始できませんでした。強制終了いたします。"}, glstMessages)
            Assert.True(frm.IsDisposed)
        Finally
            ' Reset because the flag is shared by every later test.
            gbln強制終了 = False
            If Not frm.IsDisposed Then frm.Close()
        End Try
    End Sub

End Class
