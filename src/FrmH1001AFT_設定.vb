Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Xml.Serialization

' 設定フォーム: 画面定義ファイル INI\H1001AFT_顧客マスタメンテ.xml (FormDefineXml が読む) の各項目を
' 一覧で編集して保存する。保存内容は次回起動時から有効。
Public Class FrmH1001AFT_設定
    Inherits System.Windows.Forms.Form

    Private Const str画面定義_File As String = "\INI\H1001AFT_顧客マスタメンテ.xml"
    ''' <summary>
    ''' The number of comma-separated values shown per item. Grid columns 2 to 15 hold them, after
    ''' the 区分 and 項目 columns.
    ''' </summary>
    Private Const 列数 As Integer = 14          'Name,leve,Tag,line,pos1-4,inde,tabs,Home,Set,Memo1,Memo2
    Private ReadOnly Shift_JIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private ReadOnly serializer As New XmlSerializer(GetType(FormDefineXml.XmlData))

    Private mstrFile As String
    ''' <summary>
    ''' The grid row Tags point into this deserialized object, and save writes the edits back into
    ''' it before it is serialized.
    ''' </summary>
    Private mxml画面定義 As FormDefineXml.XmlData

    Private lblFile As New Label
    Private lbl見出し As New Label
    Private grd定義 As New DataGridView
    Private WithEvents btn保存 As New Button
    Private WithEvents btn終了 As New Button

    Public Sub New()
        Me.Text = "設定 (画面定義)"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(1000, 600)
        Me.MinimizeBox = False

        lblFile.SetBounds(8, 6, 984, 18)
        lblFile.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        lbl見出し.SetBounds(8, 26, 984, 18)
        lbl見出し.Anchor = lblFile.Anchor
        grd定義.SetBounds(8, 48, 984, 500)
        grd定義.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        grd定義.AllowUserToAddRows = False
        grd定義.AllowUserToDeleteRows = False
        grd定義.RowHeadersVisible = False
        grd定義.Columns.Add("区分", "区分")
        grd定義.Columns.Add("項目", "項目")
        For Each strCol As String In New String() {"Name", "Level", "Tag", "Line", "Pos1", "Pos2", "Pos3", "Pos4",
                                                   "Index", "TabStop", "Home", "Set", "Memo1", "Memo2"}
            grd定義.Columns.Add(strCol, strCol)
        Next
        grd定義.Columns(0).ReadOnly = True
        grd定義.Columns(1).ReadOnly = True
        ' Columns 3 to 13 are Level through Set. Column 2 (Name) and column 14 (Memo1) get wider
        ' widths.
        For i As Integer = 3 To 13
            grd定義.Columns(i).Width = 50
        Next
        grd定義.Columns(2).Width = 180
        grd定義.Columns(14).Width = 300
        btn保存.Text = "保存"
        btn保存.SetBounds(808, 560, 88, 30)
        btn終了.Text = "終了"
        btn終了.SetBounds(904, 560, 88, 30)
        btn保存.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btn終了.Anchor = btn保存.Anchor
        Me.Controls.AddRange(New Control() {lblFile, lbl見出し, grd定義, btn保存, btn終了})
        Me.CancelButton = btn終了
    End Sub

    ''' <summary>
    ''' 画面定義ファイルのパス (FormDefineXml と同じ探し方: SYS_TYPE 1 はシステムフォルダ優先)
    ''' </summary>
    Private Function fnc定義ファイル() As String
        With gobjCommDB
            ' The system folder is used only when SYS_TYPE is 1 and the file exists there.
            ' Otherwise the file path is built from the application path.
            If .gintSYS_TYPE = 1 AndAlso File.Exists(.mstrSYSTEM_DIR & str画面定義_File) Then
                Return .mstrSYSTEM_DIR & str画面定義_File
            End If
        End With
        Return gstrAPL_PATH & str画面定義_File
    End Function

    Private Sub FrmH1001AFT_設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mstrFile = fnc定義ファイル()
        Try
            Using objSR As New StreamReader(mstrFile, Shift_JIS)
                mxml画面定義 = CType(serializer.Deserialize(objSR), FormDefineXml.XmlData)
            End Using
        Catch ex As Exception
            MessageBox.Show("画面定義ファイルを読み込めません。" & vbNewLine & mstrFile & vbNewLine & ex.Message,
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' When the file cannot be read, the grid stays empty and saving is disabled, so
            ' nothing can overwrite the file.
            btn保存.Enabled = False
            Exit Sub
        End Try
        lblFile.Text = mstrFile
        lbl見出し.Text = If(mxml画面定義.Xml, "")

        '項目ごとに 1 行 (区分 = タブのクラス、項目 = フィールド名、以降 カンマ区切りの各値)
        subAddRows("ヘッダ", mxml画面定義)
        For Each fi As FieldInfo In GetType(FormDefineXml.XmlData).GetFields()
            If fi.FieldType IsNot GetType(String) AndAlso fi.GetValue(mxml画面定義) IsNot Nothing Then
                subAddRows(fi.Name, fi.GetValue(mxml画面定義))
            End If
        Next
    End Sub

    Private Sub subAddRows(ByVal str区分 As String, ByVal obj As Object)
        ' Every public String field except Xml becomes one grid row.
        For Each fi As FieldInfo In obj.GetType().GetFields()
            If fi.FieldType Is GetType(String) AndAlso fi.Name <> "Xml" Then
                Dim strValue As String = CStr(fi.GetValue(obj))
                ' A field that is Nothing gets no row, so saving leaves it Nothing.
                If strValue Is Nothing Then Continue For
                ' The value is split on commas into the 14 columns. Missing pieces show as blank.
                ' For example, "abc,1" fills Name with "abc" and Level with "1", and the rest are
                ' blank.
                Dim strData() As String = Split(strValue, ",")
                Dim objRow(列数 + 1) As Object
                objRow(0) = str区分
                objRow(1) = fi.Name
                For i As Integer = 0 To 列数 - 1
                    objRow(i + 2) = If(i < strData.Length, strData(i), "")
                Next
                Dim intRow As Integer = grd定義.Rows.Add(objRow)
                ' The row keeps the owning object, the field and the original pieces, so
                ' btn保存_Click knows where to write the value back.
                grd定義.Rows(intRow).Tag = New Object() {obj, fi, strData}
            End If
        Next
    End Sub

    Private Sub btn保存_Click(sender As Object, e As EventArgs) Handles btn保存.Click
        ' This commits an edit still open in the current cell, so the checks read the typed value.
        grd定義.EndEdit()
        'チェック: カンマ不可、Level～Home (1～10列目) は数値
        Dim intDummy As Integer
        For Each row As DataGridViewRow In grd定義.Rows
            For i As Integer = 0 To 列数 - 1
                Dim strCell As String = If(CStr(row.Cells(i + 2).Value), "")
                ' A comma anywhere would change the count of pieces when the value is joined
                ' again. Loop indexes 1 to 10 (Level through Home) must parse as Integer, so blank
                ' cells there are refused too.
                If strCell.Contains(",") OrElse (i >= 1 AndAlso i <= 10 AndAlso Not Integer.TryParse(strCell.Trim, intDummy)) Then
                    MessageBox.Show(CStr(row.Cells(1).Value) & " の " & grd定義.Columns(i + 2).HeaderText &
                                    If(strCell.Contains(","), " にカンマは使えません。", " は数値で入力してください。"),
                                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    grd定義.CurrentCell = row.Cells(i + 2)
                    grd定義.Focus()
                    Exit Sub
                End If
            Next
        Next
        '値を戻して保存
        For Each row As DataGridViewRow In grd定義.Rows
            Dim objTag() As Object = CType(row.Tag, Object())
            Dim strData() As String = CType(objTag(2), String())
            ' Short arrays are widened to 14 elements. Arrays that were longer keep their extra
            ' pieces after the 14th, and those pieces are joined back unchanged.
            If strData.Length < 列数 Then ReDim Preserve strData(列数 - 1)
            For i As Integer = 0 To 列数 - 1
                strData(i) = If(CStr(row.Cells(i + 2).Value), "")
            Next
            ' This writes the rebuilt string to the field on the root object or on its nested
            ' object, both of which belong to mxml画面定義.
            CType(objTag(1), FieldInfo).SetValue(objTag(0), String.Join(",", strData))
        Next
        Try
            ' The file is overwritten, not appended, in the same Shift_JIS encoding it was read
            ' with.
            Using objSW As New StreamWriter(mstrFile, False, Shift_JIS)
                serializer.Serialize(objSW, mxml画面定義)
            End Using
        Catch ex As Exception
            MessageBox.Show("画面定義ファイルを保存できません。" & vbNewLine & ex.Message, "エラー",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure the form stays open. The in-memory values are already updated, so 保存 can
            ' be pressed again.
            Exit Sub
        End Try
        MessageBox.Show("保存しました。次回起動時から有効になります。", "設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btn終了_Click(sender As Object, e As EventArgs) Handles btn終了.Click
        Me.Close()
    End Sub

End Class
