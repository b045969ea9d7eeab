''' <summary>
''' Lets the user pick items for one of seven selection groups, each keyed by a C_Main_自由 code, and
''' reports the picks as a comma-joined name string. The constructor loads each group's
''' sub-code/name list once into its own DataTable, and DataTable4Main maps a group code to that
''' table. SetKmfSubData, ShowDialog4Main and GetKmfSubData all read and write that table's integer
''' SEL column, so selections persist between calls for the life of the form. ShowDialog4Main edits
''' a Boolean copy in the grid and writes it back only when the dialog ends with OK.
''' </summary>
Public Class FrmFreeSelection

    Private dtFree91 As DataTable
    Private dtFree92 As DataTable
    Private dtFree93 As DataTable
    Private dtFree94 As DataTable
    Private dtFree95 As DataTable
    Private dtFree96 As DataTable
    Private dtFree97 As DataTable

    Public Sub New()

        InitializeComponent()

        ' Each group is queried once here; later reopenings of the dialog reuse these tables, so
        ' data loaded after construction is not seen.
        dtFree91 = GetFreeSelectionData(C_Main_自由1)
        dtFree92 = GetFreeSelectionData(C_Main_自由2)
        dtFree93 = GetFreeSelectionData(C_Main_自由3)
        dtFree94 = GetFreeSelectionData(C_Main_自由4)
        dtFree95 = GetFreeSelectionData(C_Main_自由5)
        dtFree96 = GetFreeSelectionData(C_Main_自由6)
        dtFree97 = GetFreeSelectionData(C_Main_自由7)

    End Sub

    ''' <summary>
    ''' Replaces the group's whole selection: every SEL is reset to 0 first, then each listed
    ''' sub-code found by primary key is set to 1. Codes not in the table are skipped. Names are
    ''' joined in the order of data, so data {5, 3, 99} with rows 3 "A" and 5 "B" gives "B,A"; a
    ''' repeated code adds its name twice.
    ''' </summary>
    Public Function SetKmfSubData(mainCd As Integer, data As List(Of Integer)) As String

        Dim dt As DataTable = DataTable4Main(mainCd)

        Dim dr As DataRow
        Dim drFind As DataRow

        Dim val As Integer

        Dim strs As List(Of String) = New List(Of String)

        For Each dr In dt.Rows
            dr("SEL") = 0
        Next

        For Each val In data

            drFind = dt.Rows.Find(New Object() {val})

            If drFind IsNot Nothing Then
                drFind("SEL") = 1
                strs.Add(CStr(drFind("NM")))
            End If

        Next

        Return String.Join(",", strs)
    End Function
    Public Function ShowDialog4Main(mainCd As Integer, title As String) As String

        ' Column 1 of the grid holds the name column whose header is set here.
        lblTITLE.Text = title.Trim + "選択"
        dgvFree.Columns(1).HeaderText = title.Trim + "名称*"

        Dim dt As DataTable = DataTable4Main(mainCd)
        Dim dtAdd As DataTable
        Dim drv As DataRowView
        Dim dtrow As DataRow
        Dim dtdgvrow As DataRow
        Dim row As DataGridViewRow

        Dim strs As List(Of String) = New List(Of String)

        ' A table with 14 rows gives a width of 334; one with 15 or more gives 351.
        If dt.Rows.Count < 15 Then
            dgvFree.Width = 334
        Else
            dgvFree.Width = 351
        End If

        ' Clone copies only the schema, so SEL's type can still be changed to Boolean before any
        ' rows exist; ImportRow then converts the stored 0/1 values for the grid's check column.
        dtAdd = dt.Clone
        dtAdd.Columns("SEL").DataType = GetType(Boolean)

        For Each drv In dt.DefaultView
            dtAdd.ImportRow(drv.Row)
        Next

        dgvFree.DataSource = dtAdd

        ' On Cancel nothing is written back, and the string below reflects the selection as it was
        ' before the dialog.
        If Me.ShowDialog = DialogResult.OK Then
            ' 選択状態を保存
            For Each row In dgvFree.Rows
                ' Grid rows are matched to table rows by SUBCD, not by position.
                dtrow = dt.Rows.Find(New Object() {row.Cells("SUBCD").Value})
                If dtrow IsNot Nothing Then
                    dtrow("SEL") = row.Cells("SEL").Value
                End If
            Next
        End If

        ' The result is built in table row order, not in the order items were ticked.
        For Each dtdgvrow In dt.Rows
            If CInt(dtdgvrow("SEL")) = 1 Then
                strs.Add(CStr(dtdgvrow("NM")))
            End If
        Next

        Return String.Join(",", strs)

    End Function

    Private Function GetFreeSelectionData(mainCd As Integer) As DataTable

        Dim res As Boolean
        Dim dt = CreateDataTable()
        Dim dr As DataRow

        With ModH1001AFT_Main.gobjSname

            ' The shared object is cleared before the range is set, so values left by earlier
            ' queries don't carry into this one.
            .subその他名_Clear_All()

            .mintKaisya = ModH1001AFT_Main.gintIni会社
            ' From and to are the same group code, and only sub-codes 1 to 100 are requested.
            .mintFromMain = mainCd
            .mintToMain = mainCd
            .mlngFromSub = 1
            .mlngToSub = 100

            res = .fncその他名複数_get()

            ' If the fetch fails, the table is returned empty but with its full schema, so later
            ' lookups find nothing instead of failing.
            If res = True Then
                For Each d In .mudtSNAME
                    dr = dt.NewRow
                    dr("SUBCD") = d.mlngSUB
                    dr("NM") = d.mstrNM.Trim
                    ' SUBCD is the primary key, so a repeated sub-code in the result would make
                    ' Rows.Add throw.
                    dt.Rows.Add(dr)
                Next
            End If

        End With

        Return dt
    End Function
    ''' <summary>
    ''' Returns the selected sub-codes in table row order; an unknown group code yields an empty
    ''' list.
    ''' </summary>
    Public Function GetKmfSubData(mainCd As Integer) As List(Of Integer)

        Dim dt As DataTable = DataTable4Main(mainCd)

        Dim dr As DataRow

        Dim result As List(Of Integer) = New List(Of Integer)

        For Each dr In dt.Rows
            If CInt(dr("SEL")) = 1 Then
                result.Add(CInt(dr("SUBCD")))
            End If
        Next

        Return result
    End Function
    Private Function CreateDataTable() As DataTable
        Dim dt As New DataTable

        ' The array has one element, holding the single key column.
        Dim cols() As DataColumn = New DataColumn(0) {}

        cols(0) = dt.Columns.Add("SUBCD", GetType(Integer))
        dt.Columns("SUBCD").DefaultValue = 0
        ' The primary key on SUBCD is what Rows.Find in the other methods relies on.
        dt.PrimaryKey = cols

        dt.Columns.Add("NM", GetType(String))
        dt.Columns("NM").DefaultValue = ""

        dt.Columns.Add("SEL", GetType(Integer))
        dt.Columns("SEL").DefaultValue = 0

        Return dt

    End Function
    Private Sub FrmFreeSelection_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        With Me
            .ControlBox = False
            .Text = " "
            .SizeGripStyle = Windows.Forms.SizeGripStyle.Hide
            ' KeyPreview lets the form handle the function keys below even while the grid has
            ' focus.
            .KeyPreview = True
            .StartPosition = FormStartPosition.CenterScreen
            .MaximizeBox = False
            .MinimizeBox = False
            .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

        End With

        With dgvFree
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightCyan
        End With

    End Sub

    Private Sub FrmFreeSelection_Shown(ByVal sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub FrmFreeSelection_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                ' Each shortcut works only while its button is visible, so hiding a button also
                ' disables its key.
                If cmdExit.Visible = True Then
                    Me.DialogResult = DialogResult.Cancel
                    Me.Close()
                End If
            Case Keys.F9
                If cmdメーカー全選択.Visible = True Then
                    cmdメーカー全選択_Click(sender, Nothing)
                End If
            Case Keys.F10
                If cmdメーカー全解除.Visible = True Then
                    cmdメーカー全解除_Click(sender, Nothing)
                End If
            Case Keys.F12
                If cmd選択.Visible = True Then
                    cmd選択_Click(sender, Nothing)
                    Me.Close()
                End If
        End Select
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdメーカー全選択_Click(sender As System.Object, e As System.EventArgs) Handles cmdメーカー全選択.Click

        Dim row As DataGridViewRow

        For Each row In dgvFree.Rows
            row.Cells("SEL").Value = 1
        Next
    End Sub

    Private Sub cmdメーカー全解除_Click(sender As System.Object, e As System.EventArgs) Handles cmdメーカー全解除.Click

        Dim row As DataGridViewRow

        For Each row In dgvFree.Rows
            row.Cells("SEL").Value = 0
        Next
    End Sub

    Private Sub cmd選択_Click(sender As System.Object, e As System.EventArgs) Handles cmd選択.Click
        ' EndEdit commits a check box still being edited, so the write-back in ShowDialog4Main
        ' sees the last change.
        dgvFree.EndEdit()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dgvFree_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFree.CellDoubleClick
        Dim rIndex As Integer
        Dim cIndex As Integer

        rIndex = e.RowIndex
        cIndex = e.ColumnIndex

        ' A row index of -1 means the header was double-clicked, and it is ignored.
        If rIndex < 0 Then
            Exit Sub
        End If

        ' Double-clicking any cell in a row toggles that row's selection, not just a click on the
        ' check box.
        If Not CBool(dgvFree.Rows(rIndex).Cells("SEL").Value) Then
            dgvFree.Rows(rIndex).Cells("SEL").Value = 1
        Else
            dgvFree.Rows(rIndex).Cells("SEL").Value = 0
        End If

    End Sub

    Private Function DataTable4Main(mainCd As Integer) As DataTable

        Dim result As DataTable

        Select Case mainCd
            Case C_Main_自由1
                result = dtFree91
            Case C_Main_自由2
                result = dtFree92
            Case C_Main_自由3
                result = dtFree93
            Case C_Main_自由4
                result = dtFree94
            Case C_Main_自由5
                result = dtFree95
            Case C_Main_自由6
                result = dtFree96
            Case C_Main_自由7
                result = dtFree97
            ' An unknown group code gets a new empty table each call, so selections made for it
            ' are never kept.
            Case Else
                result = CreateDataTable()
        End Select
        Return result

    End Function

End Class
