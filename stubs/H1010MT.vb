' Stand-in for the maker's customer/store DM maintenance program (H1010MT): shows the customer it was handed
' (code, name, address, phone, store, operator) and closes.
Namespace Global.H1010MT

    Public Class mFrmH1010MT
        Inherits System.Windows.Forms.Form

        Public Property PCommDB As clsCommDB.mclsCommDB
        Public Property PintMode As Integer
        Public Property PintKAISYA As Integer
        Public Property PlngKYAKU As Long
        Public Property PstrZIPCD As String = ""
        Public Property PstrNM As String = ""
        Public Property PstrADDR As String = ""
        Public Property PstrTEL As String = ""
        Public Property PstrKEITAI As String = ""
        Public Property PintTENPO As Integer
        Public Property PlngTANTO As Long

        Private lbl内容 As New Label
        Private WithEvents btn終了 As New Button

        Public Sub New()
            Me.Text = "顧客店舗ＤＭ"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.ClientSize = New Size(460, 220)
            lbl内容.SetBounds(12, 12, 436, 160)
            btn終了.Text = "閉じる"
            btn終了.SetBounds(360, 182, 88, 28)
            Me.Controls.AddRange(New Control() {lbl内容, btn終了})
            Me.AcceptButton = btn終了
            Me.CancelButton = btn終了
        End Sub

        Private Sub mFrmH1010MT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            lbl内容.Text = "会社      : " & PintKAISYA & vbNewLine &
                           "顧客コード : " & PlngKYAKU & vbNewLine &
                           "顧客名    : " & PstrNM & vbNewLine &
                           "郵便番号  : " & PstrZIPCD & vbNewLine &
                           "住所      : " & PstrADDR & vbNewLine &
                           "電話番号  : " & PstrTEL & vbNewLine &
                           "携帯番号  : " & PstrKEITAI & vbNewLine &
                           "加入店    : " & PintTENPO & vbNewLine &
                           "担当者    : " & PlngTANTO
        End Sub

        Private Sub btn終了_Click(sender As Object, e As EventArgs) Handles btn終了.Click
            Me.Close()
        End Sub

    End Class

End Namespace
