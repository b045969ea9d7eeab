''' <summary>
''' Shows and edits a customer's receivable and point fields (credit flag, receivable parent, limit,
''' four closing-day and site pairs, balance, points, point date, time and rank, price class, parent
''' number, trade class and referrer) on a page the parent form mFrmH1001AFT hosts. SetFormDefineXml
''' must run first: it places each control from an item list, stores the item in the control's Tag,
''' and sets the matching gobjKmf.mbln有効 slot. Assigning udtKMF fills the boxes through SetDisplay,
''' subSetDefault fills them from each item's mstrNewSet default instead, and SetGobjKmf copies the
''' boxes back into gobjKmf.mudtKMF(0). Key handling, Enter handling and the Validating handlers
''' share the static NnsTextBox.NnsErrValueSh flag, which decides whether Return or Tab may move
''' focus on.
''' </summary>
Public Class TabPageUrikakePoint
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Backing field for udtKMF; SetDisplay reads the record back through the property, so it
    ''' always shows the last record assigned.
    ''' </summary>
    Private _udtKMF As clsKMF.mclsKMF.Data
    ''' <summary>
    ''' Set by the owner; the page passed to mFrmH1001AFT.SelectNextTabPage when Return or Tab runs
    ''' past the last control, or when OnEnter finds nothing on this page the user may use.
    ''' </summary>
    Public nextTabPage As System.Windows.Forms.TabPage

#Region "プロパティー"
    ''' <summary>
    ''' Starts True and is recomputed by SetFormDefineXml. It becomes True when any item's level
    ''' reaches the terminal level or the staff level. An empty item list leaves it False, so
    ''' OnEnter will warn and skip the page.
    ''' </summary>
    Private ExistEnabledControl As Boolean = True

    ''' <summary>
    ''' Assigning a record stores it and then calls SetDisplay. Assigning the same record again
    ''' therefore re-renders every box and re-runs the migration-card point merge, which for mode 3
    ''' adds the record's points once more.
    ''' </summary>
    Public Property udtKMF() As clsKMF.mclsKMF.Data
        Get
            Return _udtKMF
        End Get
        Set(ByVal value As clsKMF.mclsKMF.Data)
            _udtKMF = value
            SetDisplay()
        End Set
    End Property

    Public Property Txt顧客名Text() As String
        Get
            Return txt顧客名.Text
        End Get
        Set(ByVal value As String)
            txt顧客名.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The getter removes commas before Val, so "12,345" reads as 12345, empty text reads as 0, and
    ''' Val stops at the first non-numeric character. The setter writes the value with no thousands
    ''' separators ("0" format), unlike the "###,##0" form SetDisplay uses.
    ''' </summary>
    Public Property Txt最終ﾎﾟｲﾝﾄText() As Integer
        Get
            Return CInt(Val(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", "")))
        End Get
        Set(ByVal value As Integer)
            txt最終ﾎﾟｲﾝﾄ.Text = Format(value, "0")
        End Set
    End Property
    Public Property Txt最終ﾎﾟｲﾝﾄ更新日Text() As String
        Get
            Return txt最終ﾎﾟｲﾝﾄ更新日.Text
        End Get
        Set(ByVal value As String)
            txt最終ﾎﾟｲﾝﾄ更新日.Text = value
        End Set
    End Property
    Public Property Txt最終ポイント時間Text() As String
        Get
            Return txt最終ポイント時間.Text
        End Get
        Set(ByVal value As String)
            txt最終ポイント時間.Text = value
        End Set
    End Property
#End Region

    'デフォルトコンストラクター
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim obj As Control
        ' Controls holds only this control's direct children. Each child starts with TabIndex 9999
        ' and no tab stop, so only the controls SetFormDefineXml places later get a real tab order
        ' and can take a tab stop.
        For Each obj In Controls
            obj.TabIndex = 9999
            obj.TabStop = False
            ' The check compares exact types, so only controls whose runtime type is NnsTextBox
            ' itself get the selection-clearing handler. It is bound to both Leave and LostFocus,
            ' so it can run twice when focus moves.
            If GetType(NnsTextBox.NnsTextBox) Is obj.GetType Then
                AddHandler obj.Leave, AddressOf subTextBox_Leave
                AddHandler obj.LostFocus, AddressOf subTextBox_Leave
            End If
            ' Every direct child reports Enter to subOnEnter, which skips or shows a memo based on
            ' its Tag. PreviewKeyDown lets arrows and Tab reach KeyDown as input keys.
            AddHandler obj.Enter, AddressOf subOnEnter
            AddHandler obj.PreviewKeyDown, AddressOf MePreviewKeyDown
        Next

    End Sub

    ''' <summary>
    ''' Applies the same edit rule that closes SetFormDefineXml. When gint顧客PintEdit is 1, the
    ''' points box is enabled only if glng顧客PointUnLock equals this terminal's staff glngIni担当者. Any
    ''' other value enables it. Only Enabled changes here; visibility stays as SetFormDefineXml left
    ''' it.
    ''' </summary>
    Public Sub PointUnlock()

        If gint顧客PintEdit = 1 Then
            '顧客ﾎﾟｲﾝﾄが編集不可の場合
            If glng顧客PointUnLock = glngIni担当者 Then
                '自分の担当者ならば
                txt最終ﾎﾟｲﾝﾄ.Enabled = True
            Else
                '自分の担当者でなければ
                txt最終ﾎﾟｲﾝﾄ.Enabled = False
            End If

        Else
            '顧客ﾎﾟｲﾝﾄが編集可の場合
            txt最終ﾎﾟｲﾝﾄ.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the boxes into the first record of gobjKmf.mudtKMF. Parent number, referrer and rank
    ''' go through Val, so empty or non-numeric text gives 0. The other fields use CInt or CDec
    ''' directly on the trimmed text and throw InvalidCastException on empty text, so those boxes
    ''' must hold numbers when this runs, for example after subSetDefault or SetDisplay rather than
    ''' straight after sub画面初期化.
    ''' </summary>
    Public Sub SetGobjKmf()
        With gobjKmf.mudtKMF(0)
            .mlngOYACD = CLng(Val(txt親番号.Text))
            .mlngSYOKAISYA = CLng(Val(txt紹介者.Text))
            .mintBKKUBN = CInt(txt売価区分.Text.Trim)
            ' The mapping is inverted: checked stores 0 and unchecked stores 1. This mirrors
            ' SetDisplay, which checks the box when the flag is 0, so a display-then-save round
            ' trip keeps the flag.
            If chk売掛.Checked = True Then
                .mintKAKFLG = 0
            Else
                .mintKAKFLG = 1
            End If

            .mlngUOYACD = CLng(txt売掛親コード.Text.Trim)
            .mdecGENDO = CDec(txt限度額.Text.Trim)
            .mintSIME1 = CInt(txt締日１.Text.Trim)
            .mintSITE1 = CInt(txtサイト１.Text.Trim)
            .mintSIME2 = CInt(txt締日２.Text.Trim)
            .mintSITE2 = CInt(txtサイト２.Text.Trim)
            .mintSIME3 = CInt(txt締日３.Text.Trim)
            .mintSITE3 = CInt(txtサイト３.Text.Trim)
            .mintSIME4 = CInt(txt締日４.Text.Trim)
            .mintSITE4 = CInt(txtサイト４.Text.Trim)
            .mintKYAKUKUBN = CInt(txt得意先.Text.Trim)

            ' Slashes are stripped so the eight-digit number SetDisplay formats with "0000/00/00"
            ' round-trips; for example "1234/56/78" becomes 12345678. The time below works the
            ' same way with colons: "12:34:56" becomes 123456.
            .mintPDATE = CInt(Replace(txt最終ﾎﾟｲﾝﾄ更新日.Text.Trim, "/", ""))
            ' The points text goes straight to CInt after Trim, without the comma stripping the
            ' Txt最終ﾎﾟｲﾝﾄText getter performs.
            .mintPOINT = CInt(txt最終ﾎﾟｲﾝﾄ.Text.Trim)
            .mintPTIME = CInt(Replace(txt最終ポイント時間.Text.Trim, ":", ""))
            .mintPRANK = CInt(Val(txtポイントランク.Text.Trim))
            .mdecURIZAN = CDec(txt売掛残高.Text.Trim)
        End With
    End Sub

    ''' <summary>
    ''' Clears every box and the parent and referrer name labels for a blank record. Rank is reset
    ''' to "0" and time to "00:00:00" rather than emptied. The credit box is unchecked, which
    ''' SetGobjKmf would save as flag 1, and lbl売掛親名 is left untouched.
    ''' </summary>
    Public Sub sub画面初期化()

        txt顧客名.Text = vbNullString
        txt親番号.Text = vbNullString
        lbl親番号名.Text = vbNullString
        txt紹介者.Text = vbNullString
        lbl紹介者名.Text = vbNullString
        chk売掛.Checked = False
        txt売掛親コード.Text = vbNullString
        txt得意先.Text = vbNullString
        txt限度額.Text = vbNullString
        txt締日１.Text = vbNullString
        txtサイト１.Text = vbNullString
        txt締日２.Text = vbNullString
        txtサイト２.Text = vbNullString
        txt締日３.Text = vbNullString
        txtサイト３.Text = vbNullString
        txt締日４.Text = vbNullString
        txtサイト４.Text = vbNullString
        txt売価区分.Text = vbNullString
        txt最終ﾎﾟｲﾝﾄ更新日.Text = vbNullString
        txt最終ﾎﾟｲﾝﾄ.Text = vbNullString
        txtポイントランク.Text = "0"
        txt最終ポイント時間.Text = "00:00:00"
        txt売掛残高.Text = vbNullString

    End Sub

    ''' <summary>
    ''' Loads each field's default from the mstrNewSet of the item held in its Tag. SetFormDefineXml
    ''' must have tagged every control listed here first: a Tag of Nothing makes itm Nothing, and
    ''' reading mstrNewSet then throws NullReferenceException. Val turns an empty or non-numeric
    ''' default into 0.
    ''' </summary>
    Public Sub subSetDefault()
        Dim itm As FormDefineXml.項目

        itm = CType(txt顧客名.Tag, FormDefineXml.項目)
        txt顧客名.Text = itm.mstrNewSet.Trim
        itm = CType(chk売掛.Tag, FormDefineXml.項目)
        ' A default of 0, empty or non-numeric text leaves the box unchecked, and any other number
        ' checks it. This maps the default directly to the box, while SetDisplay maps stored flag
        ' 0 to checked.
        If Val(itm.mstrNewSet) = 0 Then
            chk売掛.Checked = False
        Else
            chk売掛.Checked = True
        End If
        itm = CType(txt売掛親コード.Tag, FormDefineXml.項目)
        ' The name label is looked up with the same code as the box, so a default of 0 is also
        ' passed to fncGet顧客名.
        txt売掛親コード.Text = Format(CLng(Val(itm.mstrNewSet)), "#0")
        lbl売掛親名.Text = fncGet顧客名(CLng(Val(itm.mstrNewSet)))

        itm = CType(txt限度額.Tag, FormDefineXml.項目)
        ' "###,##0" shows 1234567 as "1,234,567" and 0 as "0". SetDisplay uses "##,###,##0" for
        ' the same boxes, which gives identical text.
        txt限度額.Text = Format(CDec(Val(itm.mstrNewSet)), "###,##0")
        itm = CType(txt締日１.Tag, FormDefineXml.項目)
        txt締日１.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txtサイト１.Tag, FormDefineXml.項目)
        txtサイト１.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txt締日２.Tag, FormDefineXml.項目)
        txt締日２.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txtサイト２.Tag, FormDefineXml.項目)
        txtサイト２.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txt締日３.Tag, FormDefineXml.項目)
        txt締日３.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txtサイト３.Tag, FormDefineXml.項目)
        txtサイト３.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txt締日４.Tag, FormDefineXml.項目)
        txt締日４.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txtサイト４.Tag, FormDefineXml.項目)
        txtサイト４.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")
        itm = CType(txt売掛残高.Tag, FormDefineXml.項目)
        txt売掛残高.Text = Format(CDec(Val(itm.mstrNewSet)), "###,##0")

        itm = CType(txt最終ﾎﾟｲﾝﾄ.Tag, FormDefineXml.項目)
        txt最終ﾎﾟｲﾝﾄ.Text = Format(CInt(Val(itm.mstrNewSet)), "###,##0")
        itm = CType(txt最終ﾎﾟｲﾝﾄ更新日.Tag, FormDefineXml.項目)
        ' The integer is split by the literal slashes of the format, so 12345678 shows as
        ' "1234/56/78" and a default of 0 shows as "0000/00/00". SetGobjKmf later strips the
        ' slashes again.
        txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(CInt(Val(itm.mstrNewSet)), "0000/00/00")
        itm = CType(txt最終ポイント時間.Tag, FormDefineXml.項目)
        ' Same pattern with colons: 123456 shows as "12:34:56" and 0 as "00:00:00", matching what
        ' sub画面初期化 writes.
        txt最終ポイント時間.Text = Format(CInt(Val(itm.mstrNewSet)), "00:00:00")
        itm = CType(txtポイントランク.Tag, FormDefineXml.項目)
        txtポイントランク.Text = Format(CInt(Val(itm.mstrNewSet)), "0")
        itm = CType(txt売価区分.Tag, FormDefineXml.項目)
        txt売価区分.Text = Format(CInt(Val(itm.mstrNewSet)), "0")

        itm = CType(txt親番号.Tag, FormDefineXml.項目)
        txt親番号.Text = Format(CLng(Val(itm.mstrNewSet)), "#0")
        lbl親番号名.Text = fncGet顧客名(CLng(Val(itm.mstrNewSet)))
        itm = CType(txt得意先.Tag, FormDefineXml.項目)
        txt得意先.Text = Format(CInt(Val(itm.mstrNewSet)), "#0")

        itm = CType(txt紹介者.Tag, FormDefineXml.項目)
        txt紹介者.Text = Format(CLng(Val(itm.mstrNewSet)), "#0")
        lbl紹介者名.Text = fncGet顧客名(CLng(Val(itm.mstrNewSet)))
    End Sub

    ''' <summary>
    ''' The base call comes first so the Enter event still fires for listeners. If SetFormDefineXml
    ''' found no permitted item, the warning text is fetched as message 92 from the common DB and
    ''' shown, and focus is handed to nextTabPage. ParentForm must be an mFrmH1001AFT, or the cast
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        MyBase.OnEnter(e)
        DebugLog(Nothing)
        If ExistEnabledControl = False Then
            Call gobjCommDB.FncGET_MSG(92, 0)
            MsgBox(gobjCommDB.mstrMsg_1, vbOKOnly, "警告")
            CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(Me.nextTabPage)
        End If
    End Sub

    ''' <summary>
    ''' Renders the udtKMF record into the boxes; only the udtKMF setter calls it. Name labels come
    ''' from fncGet顧客名 for each code, trimmed. The points box is handled last among the point fields
    ''' because its old text feeds the migration-card merge below.
    ''' </summary>
    Private Sub SetDisplay()
        With udtKMF
            txt顧客名.Text = .mstrNM.Trim
            If .mintKAKFLG = 0 Then
                chk売掛.Checked = True
            Else
                chk売掛.Checked = False
            End If
            txt売掛親コード.Text = Format(.mlngUOYACD, "#0")
            lbl売掛親名.Text = fncGet顧客名(.mlngUOYACD).Trim
            txt限度額.Text = Format(.mdecGENDO, "##,###,##0")
            txt締日１.Text = Format(.mintSIME1, "#0")
            txtサイト１.Text = Format(.mintSITE1, "#0")
            txt締日２.Text = Format(.mintSIME2, "#0")
            txtサイト２.Text = Format(.mintSITE2, "#0")
            txt締日３.Text = Format(.mintSIME3, "#0")
            txtサイト３.Text = Format(.mintSITE3, "#0")
            txt締日４.Text = Format(.mintSIME4, "#0")
            txtサイト４.Text = Format(.mintSITE4, "#0")
            txt売掛残高.Text = Format(.mdecURIZAN, "##,###,##0")

            ' The old point total is the record's own, except for a migration card, where it is the
            ' total shown before the lines below overwrite the box (commas stripped, empty = 0).
            gintPoint_IKOU = .mintPOINT
            gintPoint_Old = If(gblnIkouKyaku, CInt(Val(Replace(txt最終ﾎﾟｲﾝﾄ.Text, ",", ""))), .mintPOINT)
            ' For a migration card, gintIkouPoint chooses how the record's points combine with the
            ' total already in the box. Any value other than 1, 2 or 3 leaves the box text
            ' unchanged.
            If gblnIkouKyaku = True Then
                '移行カードの時のみ
                Select Case gintIkouPoint
                    Case 1
                        'Dataだけを採用*
                        txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintPOINT, "###,##0")

                    Case 2
                        ' Mode 2 keeps the larger value. For example, box "300" and record 500
                        ' gives "500", while box "1,200" and record 500 keeps "1,200", because the
                        ' getter strips the comma and compares 1200.
                        If Txt最終ﾎﾟｲﾝﾄText < .mintPOINT Then
                            'Dataが大きければData
                            txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintPOINT, "###,##0")
                        Else
                            'Dataが小さいか同じなら表示と入力をいじらない。Newは確定まえ
                        End If

                    ' Mode 3 adds the record to the box: box "1,200" plus record 300 gives
                    ' "1,500". The sum is built on whatever the box holds at the time, so each
                    ' render with gblnIkouKyaku set adds the record again.
                    Case 3
                        '累計
                        txt最終ﾎﾟｲﾝﾄ.Text = Format(Txt最終ﾎﾟｲﾝﾄText + .mintPOINT, "###,##0")

                End Select

            Else
                'カードでない時はデータを採用する
                txt最終ﾎﾟｲﾝﾄ.Text = Format(.mintPOINT, "###,##0")
            End If

            ' These formats are the display side of the parsing in SetGobjKmf: the date is an
            ' eight-digit number split by slashes, the time is six digits split by colons, and
            ' rank and price class are plain digits.
            txt最終ﾎﾟｲﾝﾄ更新日.Text = Format(.mintPDATE, "0000/00/00")
            txt最終ポイント時間.Text = Format(.mintPTIME, "00:00:00")
            txtポイントランク.Text = Format(.mintPRANK, "0")
            txt売価区分.Text = Format(.mintBKKUBN, "0")
            txt親番号.Text = Format(.mlngOYACD, "#0")
            lbl親番号名.Text = fncGet顧客名(.mlngOYACD).Trim
            txt得意先.Text = Format(.mintKYAKUKUBN, "#0")

            txt紹介者.Text = Format(.mlngSYOKAISYA, "#0")
            lbl紹介者名.Text = fncGet顧客名(.mlngSYOKAISYA).Trim

        End With
    End Sub

    ''' <summary>
    ''' Public entry the parent form calls with key events; it is not wired as a handler here. Up
    ''' and Down move through the tab order and wrap at the ends. Home opens a lookup when the
    ''' focused item has mintHome &gt; 0. Return and Tab advance without wrapping and hand off to
    ''' nextTabPage after the last control. Space toggles a focused CheckBox.
    ''' </summary>
    Public Sub TabPage_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        DebugLog("e.KeyCode=" & e.KeyCode.ToString)

        If e.KeyCode = Keys.Up Then
            ' The arguments are forward False, tab stops only, nested controls included, and wrap
            ' True, so Up on the first stop jumps to the last.
            SelectNextControl(ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            SelectNextControl(ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.Home Then
            Dim item As FormDefineXml.項目
            ' Controls without a definition item cast to Nothing and are skipped, as are items
            ' whose mintHome is 0 or less.
            item = CType(ActiveControl.Tag, FormDefineXml.項目)
            If Not item Is Nothing AndAlso item.mintHome > 0 Then
                HomeKeyDown(item)
            End If
        ElseIf e.KeyCode = Keys.Return Or e.KeyCode = Keys.Tab Then
            ' DoEvents processes pending messages first, so any handler that sets the shared
            ' NnsErrValueSh flag, such as the Validating handlers below, can run before the flag
            ' is read. While the flag is True, focus stays put.
            System.Windows.Forms.Application.DoEvents()
            If NnsTextBox.NnsTextBox.NnsErrValueSh = False Then
                ' With wrap False, SelectNextControl returns False when no later tab stop exists.
                ' That return value is what moves the user to nextTabPage instead of back to the
                ' top.
                Dim blnNext As Boolean = SelectNextControl(ActiveControl, True, True, True, False)
                If blnNext = False Then
                    CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(Me.nextTabPage)
                End If
            End If
        ElseIf e.KeyCode = Keys.Space AndAlso ActiveControl.GetType = GetType(CheckBox) Then
            CType(ActiveControl, CheckBox).Checked = Not CType(ActiveControl, CheckBox).Checked
        End If

    End Sub

    ''' <summary>
    ''' Opens the master lookup dialog for master item.mintHome and company gintIni会社, using the
    ''' common DB connection. Only the parent number, referrer and receivable-parent fields get a
    ''' customer-code range. For those fields a chosen code and name are written back to the box and
    ''' label, and focus moves on.
    ''' </summary>
    Private Sub HomeKeyDown(ByVal item As FormDefineXml.項目)
        Dim frmMaster As New frmMASTER_GET.mfrmMASTER_GET
        With frmMaster
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate
            ' Both search conditions are reset to off, with empty names and 0 ranges. Only the
            ' branches below give condition 1 a name and range.
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = Nothing
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = Nothing
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            .mintInMaster = item.mintHome
            .mintInKaisya = gintIni会社

            Dim xmlData As FormDefineXml.C_XmlDataUrikakePoint = item.mXmlDataUrikakePoint
            ' Each code field gets its own customer-code upper bound: 99999999999999 for parent
            ' number, 99999 for referrer and 9999 for receivable parent, each starting at 0. Other
            ' fields leave condition 1 unnamed.
            If xmlData = FormDefineXml.C_XmlDataUrikakePoint.親番号 Then
                .mstrInCond1_Name = "顧客コード:"
                .mlngInCond1_From = 0
                .mlngInCond1_To = 99999999999999L
            ElseIf xmlData = FormDefineXml.C_XmlDataUrikakePoint.紹介者 Then
                .mstrInCond1_Name = "顧客コード:"
                .mlngInCond1_From = 0
                .mlngInCond1_To = 99999
            ElseIf xmlData = FormDefineXml.C_XmlDataUrikakePoint.売掛親コード Then
                .mstrInCond1_Name = "顧客コード:"
                .mlngInCond1_From = 0
                .mlngInCond1_To = 9999
            End If

            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If
            ' The dialog is modal, so this blocks until it closes. Results are read only when
            ' mblnOutFlag is True, so closing without it leaves the boxes as they were.
            .ShowDialog()

            If .mblnOutFlag = True Then
                If xmlData = FormDefineXml.C_XmlDataUrikakePoint.親番号 Then
                    txt親番号.Text = Format(.mlngOutCD, "#0")
                    lbl親番号名.Text = .mstrOutNM.Trim
                    SelectNextControl(ActiveControl, True, True, True, True)
                ElseIf xmlData = FormDefineXml.C_XmlDataUrikakePoint.紹介者 Then
                    txt紹介者.Text = Format(.mlngOutCD, "#0")
                    lbl紹介者名.Text = .mstrOutNM.Trim
                    SelectNextControl(ActiveControl, True, True, True, True)
                ElseIf xmlData = FormDefineXml.C_XmlDataUrikakePoint.売掛親コード Then
                    txt売掛親コード.Text = Format(.mlngOutCD, "#0")
                    lbl売掛親名.Text = .mstrOutNM.Trim
                    SelectNextControl(ActiveControl, True, True, True, True)
                End If
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once its output has been read.
            .Dispose()
            frmMaster = Nothing
        End With

    End Sub
    ''' <summary>
    ''' Lays out the page from the item list. For each known field, the control is first hidden and
    ''' disabled, the item is stored in Tag, and the field's gobjKmf.mbln有効 slot is cleared. The
    ''' control is then positioned, named and enabled only if the item's level is positive and
    ''' reaches the terminal or staff level. Controls no item mentions keep their designer state and
    ''' TabIndex 9999.
    ''' </summary>
    Public Sub SetFormDefineXml(ByVal itemlist As List(Of FormDefineXml.項目))
        ExistEnabledControl = False
        For Each item As FormDefineXml.項目 In itemlist
            ' This test has no mintLevel > 0 condition, so it can report a visible page even when
            ' every field case below hides its control. Or evaluates both comparisons.
            If item.mintLevel >= gintIni端末Level Or item.mintLevel >= gintIni担当Level Then
                ExistEnabledControl = True
            End If

            Select Case item.mXmlDataUrikakePoint
                Case FormDefineXml.C_XmlDataUrikakePoint.顧客名
                    With item
                        lbl顧客名.Visible = False
                        txt顧客名.Visible = False
                        txt顧客名.Enabled = False
                        txt顧客名.ReadOnly = True
                        ' Tag is set before the level check, so hidden fields still carry their
                        ' item for subSetDefault and the Enter and Home handling.
                        txt顧客名.Tag = item

                        ' Example: level 3 with terminal level 5 and staff level 2 is shown,
                        ' because 3 ≥ 2. A level of 0 is always hidden whatever the global levels
                        ' are.
                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl顧客名.Visible = True
                            txt顧客名.Visible = True
                            lbl顧客名.Text = .mstrName
                            lbl顧客名.Top = .mintLine
                            txt顧客名.Top = .mintLine
                            lbl顧客名.Left = .mintPos1
                            txt顧客名.Left = .mintPos2
                            txt顧客名.TabIndex = .mintIndex
                            ' Two settings come from the item: TabIndex gives the position in
                            ' keyboard order, and mintTabStop makes it a tab stop when nonzero.
                            ' subOnEnter also pushes focus past a control whose mintTabStop is 0.
                            txt顧客名.TabStop = .mintTabStop
                            txt顧客名.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.売掛
                    With item
                        chk売掛.Visible = False
                        ' Each field case writes its own fixed slot of gobjKmf.mbln有効. It sets
                        ' False first and True only when the field is shown, so the slot always
                        ' matches the field's visibility. The customer-name case has no slot.
                        gobjKmf.mbln有効(36) = False
                        chk売掛.Enabled = False
                        chk売掛.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            chk売掛.Visible = True
                            chk売掛.Text = .mstrName.Trim
                            chk売掛.Top = .mintLine
                            chk売掛.Left = .mintPos1
                            chk売掛.TabIndex = .mintIndex
                            chk売掛.TabStop = .mintTabStop
                            gobjKmf.mbln有効(36) = True
                            chk売掛.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.売掛親コード
                    With item
                        lbl売掛親コード.Visible = False
                        txt売掛親コード.Visible = False
                        lbl売掛親名.Visible = False
                        gobjKmf.mbln有効(37) = False
                        txt売掛親コード.Enabled = False
                        txt売掛親コード.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl売掛親コード.Visible = True
                            txt売掛親コード.Visible = True
                            lbl売掛親名.Visible = True
                            lbl売掛親コード.Text = .mstrName.Trim
                            lbl売掛親コード.Top = .mintLine
                            txt売掛親コード.Top = .mintLine
                            lbl売掛親名.Top = .mintLine
                            lbl売掛親コード.Left = .mintPos1
                            txt売掛親コード.Left = .mintPos2
                            lbl売掛親名.Left = .mintPos3
                            txt売掛親コード.TabIndex = .mintIndex
                            txt売掛親コード.TabStop = .mintTabStop
                            gobjKmf.mbln有効(37) = True
                            txt売掛親コード.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.限度額
                    With item
                        lbl限度額.Visible = False
                        txt限度額.Visible = False
                        gobjKmf.mbln有効(38) = False
                        txt限度額.Enabled = False
                        txt限度額.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl限度額.Visible = True
                            txt限度額.Visible = True
                            lbl限度額.Text = .mstrName.Trim
                            lbl限度額.Top = .mintLine
                            txt限度額.Top = .mintLine
                            lbl限度額.Left = .mintPos1
                            txt限度額.Left = .mintPos2
                            txt限度額.TabIndex = .mintIndex
                            txt限度額.TabStop = .mintTabStop
                            gobjKmf.mbln有効(38) = True
                            txt限度額.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.締日1
                    With item
                        lblタイトル０.Visible = False
                        lblタイトル１.Visible = False
                        lbl締日.Visible = False
                        txt締日１.Visible = False
                        gobjKmf.mbln有効(39) = False
                        txt締日１.Enabled = False
                        txt締日１.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblタイトル０.Visible = True
                            lblタイトル１.Visible = True
                            lbl締日.Visible = True
                            txt締日１.Visible = True
                            lbl締日.Text = .mstrName.Trim
                            ' Column titles sit 22 pixels above the row, so mintLine 100 puts them
                            ' at top 78. The row and title labels take lbl顧客名.Left as it is at
                            ' this moment, so that column depends on whether the customer-name
                            ' item came earlier in the list.
                            lblタイトル０.Top = .mintLine - 22
                            lblタイトル１.Top = .mintLine - 22
                            lbl締日.Top = .mintLine
                            txt締日１.Top = .mintLine
                            lblタイトル０.Left = lbl顧客名.Left
                            lbl締日.Left = lbl顧客名.Left
                            lblタイトル１.Left = .mintPos1
                            txt締日１.Left = .mintPos1
                            lbl締日.Text = .mstrName
                            txt締日１.TabIndex = .mintIndex
                            txt締日１.TabStop = .mintTabStop
                            gobjKmf.mbln有効(39) = True
                            txt締日１.Enabled = True
                        End If
                    End With

                ' The first site row has the only site label; site rows 2 to 4 show just a box.
                ' Each site box shares the left edge pos1 with its closing-day box and title above
                ' it.
                Case FormDefineXml.C_XmlDataUrikakePoint.サイト1
                    With item
                        lblサイト.Visible = False
                        txtサイト１.Visible = False
                        gobjKmf.mbln有効(40) = False
                        txtサイト１.Enabled = False
                        txtサイト１.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblサイト.Visible = True
                            txtサイト１.Visible = True
                            lblサイト.Top = .mintLine
                            txtサイト１.Top = .mintLine
                            lblサイト.Left = lbl顧客名.Left
                            txtサイト１.Left = .mintPos1
                            lblサイト.Text = .mstrName
                            txtサイト１.TabIndex = .mintIndex
                            txtサイト１.TabStop = .mintTabStop
                            gobjKmf.mbln有効(40) = True
                            txtサイト１.Enabled = True
                        End If
                    End With

                ' Closing days 2 to 4 each have their own column title at pos1, placed 22 pixels
                ' above the row like the first.
                Case FormDefineXml.C_XmlDataUrikakePoint.締日2
                    With item
                        lblタイトル２.Visible = False
                        txt締日２.Visible = False
                        gobjKmf.mbln有効(41) = False
                        txt締日２.Enabled = False
                        txt締日２.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblタイトル２.Visible = True
                            txt締日２.Visible = True
                            lblタイトル２.Top = .mintLine - 22
                            txt締日２.Top = .mintLine
                            lblタイトル２.Left = .mintPos1
                            txt締日２.Left = .mintPos1
                            txt締日２.TabIndex = .mintIndex
                            txt締日２.TabStop = .mintTabStop
                            gobjKmf.mbln有効(41) = True
                            txt締日２.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.サイト2
                    With item
                        txtサイト２.Visible = False
                        gobjKmf.mbln有効(42) = False
                        txtサイト２.Enabled = False
                        txtサイト２.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            txtサイト２.Visible = True
                            txtサイト２.Top = .mintLine
                            txtサイト２.Left = .mintPos1
                            txtサイト２.TabIndex = .mintIndex
                            txtサイト２.TabStop = .mintTabStop
                            gobjKmf.mbln有効(42) = True
                            txtサイト２.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.締日3
                    With item
                        lblタイトル３.Visible = False
                        txt締日３.Visible = False
                        gobjKmf.mbln有効(43) = False
                        txt締日３.Enabled = False
                        txt締日３.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblタイトル３.Visible = True
                            txt締日３.Visible = True
                            lblタイトル３.Top = .mintLine - 22
                            txt締日３.Top = .mintLine
                            lblタイトル３.Left = .mintPos1
                            txt締日３.Left = .mintPos1
                            txt締日３.TabIndex = .mintIndex
                            txt締日３.TabStop = .mintTabStop
                            gobjKmf.mbln有効(43) = True
                            txt締日３.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.サイト3
                    With item
                        txtサイト３.Visible = False
                        gobjKmf.mbln有効(44) = False
                        txtサイト３.Enabled = False
                        txtサイト３.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            txtサイト３.Visible = True
                            txtサイト３.Top = .mintLine
                            txtサイト３.Left = .mintPos1
                            txtサイト３.TabIndex = .mintIndex
                            txtサイト３.TabStop = .mintTabStop
                            gobjKmf.mbln有効(44) = True
                            txtサイト３.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.締日4
                    With item
                        lblタイトル４.Visible = False
                        txt締日４.Visible = False
                        gobjKmf.mbln有効(45) = False
                        txt締日４.Enabled = False
                        txt締日４.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblタイトル４.Visible = True
                            txt締日４.Visible = True
                            lblタイトル４.Top = .mintLine - 22
                            txt締日４.Top = .mintLine
                            lblタイトル４.Left = .mintPos1
                            txt締日４.Left = .mintPos1
                            txt締日４.TabIndex = .mintIndex
                            txt締日４.TabStop = .mintTabStop
                            gobjKmf.mbln有効(45) = True
                            txt締日４.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.サイト4
                    With item
                        txtサイト４.Visible = False
                        gobjKmf.mbln有効(46) = False
                        txtサイト４.Enabled = False
                        txtサイト４.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            txtサイト４.Visible = True
                            txtサイト４.Top = .mintLine
                            txtサイト４.Left = .mintPos1
                            txtサイト４.TabIndex = .mintIndex
                            txtサイト４.TabStop = .mintTabStop
                            gobjKmf.mbln有効(46) = True
                            txtサイト４.Enabled = True
                        End If
                    End With

                ' Balance follows the usual pattern: label at pos1, box at pos2, its own slot set
                ' only when shown.
                Case FormDefineXml.C_XmlDataUrikakePoint.売掛残高
                    With item
                        lbl売掛残高.Visible = False
                        txt売掛残高.Visible = False
                        gobjKmf.mbln有効(59) = False
                        txt売掛残高.Enabled = False
                        txt売掛残高.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl売掛残高.Visible = True
                            txt売掛残高.Visible = True
                            lbl売掛残高.Text = .mstrName.Trim
                            lbl売掛残高.Top = .mintLine
                            txt売掛残高.Top = .mintLine
                            lbl売掛残高.Left = .mintPos1
                            txt売掛残高.Left = .mintPos2
                            txt売掛残高.TabIndex = .mintIndex
                            txt売掛残高.TabStop = .mintTabStop
                            gobjKmf.mbln有効(59) = True
                            txt売掛残高.Enabled = True
                        End If
                    End With

                ' The Enabled value set for the points box here is decided again after the loop,
                ' so the level check here governs only its visibility and position.
                Case FormDefineXml.C_XmlDataUrikakePoint.最終ポイント
                    With item
                        lbl最終ﾎﾟｲﾝﾄ.Visible = False
                        txt最終ﾎﾟｲﾝﾄ.Visible = False
                        gobjKmf.mbln有効(50) = False
                        txt最終ﾎﾟｲﾝﾄ.Enabled = False
                        txt最終ﾎﾟｲﾝﾄ.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl最終ﾎﾟｲﾝﾄ.Visible = True
                            txt最終ﾎﾟｲﾝﾄ.Visible = True
                            lbl最終ﾎﾟｲﾝﾄ.Text = .mstrName.Trim
                            lbl最終ﾎﾟｲﾝﾄ.Top = .mintLine
                            txt最終ﾎﾟｲﾝﾄ.Top = .mintLine
                            lbl最終ﾎﾟｲﾝﾄ.Left = .mintPos1
                            txt最終ﾎﾟｲﾝﾄ.Left = .mintPos2
                            txt最終ﾎﾟｲﾝﾄ.TabIndex = .mintIndex
                            txt最終ﾎﾟｲﾝﾄ.TabStop = .mintTabStop
                            gobjKmf.mbln有効(50) = True
                            txt最終ﾎﾟｲﾝﾄ.Enabled = True
                        End If
                    End With

                ' The point date, point time and rank cases below follow the same label-at-pos1,
                ' box-at-pos2 pattern, each with its own slot.
                Case FormDefineXml.C_XmlDataUrikakePoint.最終ポイント日
                    With item
                        lbl最終ポイント更新日.Visible = False
                        txt最終ﾎﾟｲﾝﾄ更新日.Visible = False
                        gobjKmf.mbln有効(49) = False
                        txt最終ﾎﾟｲﾝﾄ更新日.Enabled = False
                        txt最終ﾎﾟｲﾝﾄ更新日.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl最終ポイント更新日.Visible = True
                            txt最終ﾎﾟｲﾝﾄ更新日.Visible = True
                            lbl最終ポイント更新日.Top = .mintLine
                            lbl最終ポイント更新日.Text = .mstrName.Trim
                            txt最終ﾎﾟｲﾝﾄ更新日.Top = .mintLine
                            lbl最終ポイント更新日.Left = .mintPos1
                            txt最終ﾎﾟｲﾝﾄ更新日.Left = .mintPos2
                            txt最終ﾎﾟｲﾝﾄ更新日.TabIndex = .mintIndex
                            txt最終ﾎﾟｲﾝﾄ更新日.TabStop = .mintTabStop
                            gobjKmf.mbln有効(49) = True
                            txt最終ﾎﾟｲﾝﾄ更新日.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.最終ポイント時
                    With item
                        lbl最終ポイント時間.Visible = False
                        txt最終ポイント時間.Visible = False
                        gobjKmf.mbln有効(52) = False
                        txt最終ポイント時間.Enabled = False
                        txt最終ポイント時間.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl最終ポイント時間.Visible = True
                            txt最終ポイント時間.Visible = True
                            lbl最終ポイント時間.Text = .mstrName.Trim
                            lbl最終ポイント時間.Top = .mintLine
                            txt最終ポイント時間.Top = .mintLine
                            lbl最終ポイント時間.Left = .mintPos1
                            txt最終ポイント時間.Left = .mintPos2
                            txt最終ポイント時間.TabIndex = .mintIndex
                            txt最終ポイント時間.TabStop = .mintTabStop
                            gobjKmf.mbln有効(52) = True
                            txt最終ポイント時間.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.ポイントランク
                    With item
                        lblポイントランク.Visible = False
                        txtポイントランク.Visible = False
                        gobjKmf.mbln有効(54) = False
                        txtポイントランク.Enabled = False
                        txtポイントランク.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lblポイントランク.Visible = True
                            txtポイントランク.Visible = True
                            lblポイントランク.Text = .mstrName.Trim
                            lblポイントランク.Top = .mintLine
                            txtポイントランク.Top = .mintLine
                            lblポイントランク.Left = .mintPos1
                            txtポイントランク.Left = .mintPos2
                            txtポイントランク.TabIndex = .mintIndex
                            txtポイントランク.TabStop = .mintTabStop
                            gobjKmf.mbln有効(54) = True
                            txtポイントランク.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.売価区分
                    With item
                        lbl売価区分.Visible = False
                        txt売価区分.Visible = False
                        gobjKmf.mbln有効(35) = False
                        txt売価区分.Enabled = False
                        txt売価区分.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl売価区分.Visible = True
                            txt売価区分.Visible = True
                            lbl売価区分.Text = .mstrName.Trim
                            lbl売価区分.Top = .mintLine
                            txt売価区分.Top = .mintLine
                            lbl売価区分.Left = .mintPos1
                            txt売価区分.Left = .mintPos2
                            txt売価区分.TabIndex = .mintIndex
                            txt売価区分.TabStop = .mintTabStop
                            gobjKmf.mbln有効(35) = True
                            txt売価区分.Enabled = True
                        End If
                    End With

                ' The parent number and referrer cases also place a name label at pos3. Their
                ' Validating handlers fill that label, and the lookup dialog can fill it too.
                Case FormDefineXml.C_XmlDataUrikakePoint.親番号
                    With item
                        lbl親番号.Visible = False
                        txt親番号.Visible = False
                        lbl親番号名.Visible = False
                        gobjKmf.mbln有効(15) = False
                        txt親番号.Enabled = False
                        txt親番号.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl親番号.Visible = True
                            txt親番号.Visible = True
                            lbl親番号名.Visible = True
                            lbl親番号.Text = .mstrName
                            lbl親番号.Top = .mintLine
                            txt親番号.Top = .mintLine
                            lbl親番号名.Top = .mintLine
                            lbl親番号.Left = .mintPos1
                            txt親番号.Left = .mintPos2
                            lbl親番号名.Left = .mintPos3
                            txt親番号.TabIndex = .mintIndex
                            txt親番号.TabStop = .mintTabStop
                            gobjKmf.mbln有効(15) = True
                            txt親番号.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.得意先
                    With item
                        lbl得意先.Visible = False
                        txt得意先.Visible = False
                        gobjKmf.mbln有効(47) = False
                        txt得意先.Enabled = False
                        txt得意先.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl得意先.Visible = True
                            txt得意先.Visible = True
                            lbl得意先.Text = .mstrName.Trim
                            lbl得意先.Top = .mintLine
                            txt得意先.Top = .mintLine
                            lbl得意先.Left = .mintPos1
                            txt得意先.Left = .mintPos2
                            txt得意先.TabIndex = .mintIndex
                            txt得意先.TabStop = .mintTabStop
                            gobjKmf.mbln有効(47) = True
                            txt得意先.Enabled = True
                        End If
                    End With

                Case FormDefineXml.C_XmlDataUrikakePoint.紹介者
                    With item
                        lbl紹介者.Visible = False
                        txt紹介者.Visible = False
                        lbl紹介者名.Visible = False
                        gobjKmf.mbln有効(18) = False
                        txt紹介者.Enabled = False
                        txt紹介者.Tag = item

                        If .mintLevel > 0 AndAlso (.mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level) Then
                            lbl紹介者.Visible = True
                            txt紹介者.Visible = True
                            lbl紹介者名.Visible = True
                            lbl紹介者.Text = .mstrName
                            lbl紹介者.Top = .mintLine
                            txt紹介者.Top = .mintLine
                            lbl紹介者名.Top = .mintLine
                            lbl紹介者.Left = .mintPos1
                            txt紹介者.Left = .mintPos2
                            lbl紹介者名.Left = .mintPos3
                            txt紹介者.TabIndex = .mintIndex
                            txt紹介者.TabStop = .mintTabStop
                            gobjKmf.mbln有効(18) = True
                            txt紹介者.Enabled = True
                        End If
                    End With

            End Select
        Next

        ' This runs after the loop, so it overrides the Enabled value the points case set from the
        ' item level. The rule is the same one PointUnlock applies.
        If gint顧客PintEdit = 1 Then
            '顧客ﾎﾟｲﾝﾄが編集不可の場合
            If glng顧客PointUnLock = glngIni担当者 Then
                '自分の担当者ならば
                txt最終ﾎﾟｲﾝﾄ.Enabled = True
            Else
                '自分の担当者でなければ
                txt最終ﾎﾟｲﾝﾄ.Enabled = False
            End If

        Else
            '顧客ﾎﾟｲﾝﾄが編集可の場合
            txt最終ﾎﾟｲﾝﾄ.Enabled = True
        End If

    End Sub

#Region "各コントロールイベント"

    ''' <summary>
    ''' A control with no item in Tag does nothing. If the item's mintTabStop is 0, focus is passed
    ''' forward from ActiveControl with wrapping; otherwise the item's mstrMemo1 is shown by the
    ''' parent form, which must be an mFrmH1001AFT.
    ''' </summary>
    Private Sub subOnEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctl As System.Windows.Forms.Control
        ctl = CType(sender, System.Windows.Forms.Control)
        Dim item As FormDefineXml.項目
        item = CType(ctl.Tag, FormDefineXml.項目)
        If Not item Is Nothing Then
            If item.mintTabStop = 0 Then
                SelectNextControl(ActiveControl, True, True, True, True)
            Else
                CType(Me.ParentForm, mFrmH1001AFT).ShowMemo(item.mstrMemo1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the selection is dropped; the caret position (SelectionStart) is left where it was.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        '↓Enterで全選択してしまうと全部消してしまう事故が多発、
        '　バックスペースでも消える
        CType(sender, System.Windows.Forms.TextBox).SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Resetting the shared flag first means an earlier failure does not keep blocking Return or
    ''' Tab. If the box itself reports an input error, the handler leaves without a lookup. Code 0
    ''' or empty text clears the name. Otherwise an empty name from fncGet顧客名 counts as not found,
    ''' because a VB string compares equal to Nothing when it is empty.
    ''' </summary>
    Private Sub txt親番号_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt親番号.Validating
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        If txt親番号.NnsErrValue = True Then
            Exit Sub
        End If

        Dim lngBuff As Long = CLng(Val(txt親番号.Text))
        If lngBuff = 0 Then
            lbl親番号名.Text = vbNullString
        Else
            Dim strBuff As String
            strBuff = fncGet顧客名(lngBuff).Trim
            If strBuff = Nothing Then
                lbl親番号名.Text = "顧客未登録"
                ' Cancelling keeps focus in the box, and the shared flag stops TabPage_KeyDown
                ' from advancing while the unknown code remains.
                e.Cancel = True
                NnsTextBox.NnsTextBox.NnsErrValueSh = True
            Else
                lbl親番号名.Text = strBuff
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same rules as the parent-number check: reset the shared flag, skip on a box error, clear the
    ''' name for 0, and cancel with "顧客未登録" when no name is found.
    ''' </summary>
    Private Sub txt紹介者_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt紹介者.Validating
        NnsTextBox.NnsTextBox.NnsErrValueSh = False
        If txt紹介者.NnsErrValue = True Then
            Exit Sub
        End If

        Dim lngBuff As Long = CLng(Val(txt紹介者.Text))
        If lngBuff = 0 Then
            lbl紹介者名.Text = vbNullString
        Else
            Dim strBuff As String
            strBuff = fncGet顧客名(lngBuff).Trim
            If strBuff = Nothing Then
                lbl紹介者名.Text = "顧客未登録"
                e.Cancel = True
                NnsTextBox.NnsTextBox.NnsErrValueSh = True
            Else
                lbl紹介者名.Text = strBuff
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike the two checks above, this one never cancels and never touches the shared flag. Empty
    ''' text keeps the previous name, and any other text goes straight through CLng, so it must be
    ''' numeric.
    ''' </summary>
    Private Sub txt売掛親コード_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt売掛親コード.Validating
        If txt売掛親コード.Text = vbNullString Then
            Exit Sub
        End If
        lbl売掛親名.Text = fncGet顧客名(CLng(txt売掛親コード.Text))
    End Sub

    ''' <summary>
    ''' Marking these keys as input keys stops WinForms from treating them as dialog navigation
    ''' before the control's KeyDown sees them. Return, Home and Space are not in the list.
    ''' </summary>
    Private Sub MePreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        '上下左右キーやTABキーの遷移を検知する
        Select Case e.KeyCode
            Case Keys.Up, Keys.Left, Keys.Right, Keys.Down, Keys.Tab
                e.IsInputKey = True
        End Select
    End Sub
#End Region

End Class
