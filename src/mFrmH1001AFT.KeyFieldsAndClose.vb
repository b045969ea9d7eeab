' Exposes the customer code and deletion date typed on the form; on close it saves the staff
' number, staff level and last CSV write path into the shared settings, runs the shared shutdown,
' closes the connection and releases the global data objects.
Partial Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

    Private WithEvents txt削除日 As NnsTextBox.NnsTextBox
    Private WithEvents txt最終買上日 As NnsTextBox.NnsTextBox
    Private WithEvents txt登録日 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客コード As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox1 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox2 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox3 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox4 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox5 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox6 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox7 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox8 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox9 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox10 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox11 As NnsTextBox.NnsTextBox
    Private WithEvents NnsTextBox12 As NnsTextBox.NnsTextBox

    Public ReadOnly Property Txt顧客コードText() As String
        Get
            Return txt顧客コード.Text
        End Get
    End Property

    Public ReadOnly Property Txt削除日Text() As Integer
        Get
            ' Spaces and slashes are removed before conversion, so "2024/01/05" becomes 20240105;
            ' empty text or any other non-digit characters make CInt throw.
            Return CInt(Replace(txt削除日.Text.Trim(), "/", ""))
        End Get
    End Property

    Private Sub mFrmH1001AFT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' An abandoned start read no settings to write back.
        If gbln強制終了 Then Exit Sub
        ' The "#0" format writes the staff number as plain digits with at least one digit, so 0
        ' becomes "0".
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "#0")
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        ' Shared shutdown runs while the connection is still open; only afterwards is the
        ' connection closed and each global object set to Nothing.
        gobjCommDB.psb共通終了()
        gobjCommDB.mcnnMate.Close()
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjKmf = Nothing
        gobjSKmf = Nothing
        gobjZipmf = Nothing
        gobjSname = Nothing
        gobjTanto = Nothing
        gobjKikaKmf = Nothing
    End Sub
End Class
