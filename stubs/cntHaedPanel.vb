' Stand-in for the maker's screen header panel library (cntHaedPanel): shows the title, program id, version,
' store, terminal and operator slots, and takes the focus so that the field being left is validated.
Namespace Global.cntHaedPanel

    Public Class cntHeadPanel
        Inherits UserControl

        ' 表示項目 0:タイトル 1:PGMID 2:Ver 3/4:店舗 5/6:端末 7/8:担当者コード 9:担当者名
        Public mcntHP_NAME(9) As String
        Private mlbl(9) As Label

        Public Sub New()
            ' フォーカスの移動をフォーム経由にして、離れる項目の Validating を起こす
            Me.SetStyle(ControlStyles.Selectable, True)
            Me.SetStyle(ControlStyles.ContainerControl, False)
            Me.BackColor = Color.SteelBlue
            Dim x() As Integer = {300, 8, 860, 240, 310, 380, 450, 520, 580, 650}
            Dim y() As Integer = {8, 8, 8, 62, 62, 62, 62, 62, 62, 62}
            Dim w() As Integer = {420, 150, 140, 70, 70, 70, 70, 60, 70, 300}
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
                mlbl(i) = New Label With {.AutoSize = False, .Location = New Point(x(i), y(i)),
                                          .Size = New Size(w(i), If(i = 0, 36, 22)), .ForeColor = Color.White}
                Me.Controls.Add(mlbl(i))
            Next
            mlbl(0).Font = New Font(Me.Font.FontFamily, 18, FontStyle.Bold)
            mlbl(0).TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Sub mcntHP_Init()
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
            Next
            mcntHP_Disp()
        End Sub

        Public Sub mcntHP_Disp()
            For i As Integer = 0 To 9
                mlbl(i).Text = mcntHP_NAME(i)
            Next
            Me.Refresh()
        End Sub

    End Class

End Namespace
