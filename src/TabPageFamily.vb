''' <summary>
''' Shows and edits up to eight family rows for one customer on a tab page. It lays out its text
''' boxes from a list of FormDefineXml.項目 items and reads and writes the rows through clsKMFSUB.
''' SetFormDefineXml must run first, because it stores each item in the matching control's Tag and
''' sets ExistEnabledControl; subSetDefault, subOnEnter, the Home key branch and OnEnter all read
''' those. Assigning udtKMF loads the rows into the boxes through SetDisplay, and CommitKmfSub
''' writes all eight back inside one transaction. When no further control can take focus, the parent
''' mFrmH1001AFT is asked to select nextTabPage.
''' </summary>
Public Class TabPageFamily

    ''' <summary>
    ''' Backing store for udtKMF. Its mlngCCD keys every family-row read in SetDisplay, and its
    ''' mstrNM supplies the customer name.
    ''' </summary>
    Dim _udtKMF As clsKMF.mclsKMF.Data

    ''' <summary>
    ''' Every assignment re-reads all eight family rows from the database through SetDisplay, even
    ''' one that repeats the current value, and overwrites whatever the user has typed into the
    ''' boxes. Assign it only when the page should show stored data.
    ''' </summary>
    Public Property udtKMF() As clsKMF.mclsKMF.Data
        Get
            Return _udtKMF
        End Get
        Set(value As clsKMF.mclsKMF.Data)
            _udtKMF = value
            SetDisplay()    ' 値を設定されたのを契機に画面にセット
        End Set
    End Property

    ''' <summary>
    ''' Tab page handed to the parent form's SelectNextTabPage in three cases: when Enter or Tab
    ''' finds no next control, or when OnEnter sees that the page has no control the user's level
    ''' allows. It is passed on exactly as stored, so whatever the owner put here, including
    ''' Nothing, is what the parent receives.
    ''' </summary>
    Public nextTabPage As TabPage


#Region "プロパティ"

    ''' <summary>
    ''' Reads and writes the customer-name box directly. Unlike SetDisplay it does not trim, so the
    ''' text is stored exactly as given.
    ''' </summary>
    Public Property Txt顧客名Text() As String
        Get
            Return txt顧客名.Text
        End Get
        Set(value As String)
            txt顧客名.Text = value
        End Set
    End Property

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' Only the direct children of the page are visited by the loop below, so controls nested
    ''' inside a panel or group box get none of these settings or handlers.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        Dim WControl As Control
        For Each WControl In Me.Controls
            ' Every control starts with index 9999 and out of Tab order. Only those that
            ' SetFormDefineXml later matches to an item, and whose level allows them, get a real
            ' TabIndex and TabStop. Anything the definition leaves out stays at the end of the
            ' order and is skipped by Tab.
            WControl.TabIndex = 9999
            WControl.TabStop = False
            ' The comparison is on the exact type. A class derived from NnsTextBox.NnsTextBox, or
            ' a plain TextBox, therefore gets no selection-clearing handler.
            If GetType(NnsTextBox.NnsTextBox) Is WControl.GetType Then
                AddHandler WControl.Leave, AddressOf subTextBox_Leave
                ' Both events go to the same handler, so one loss of focus can run it twice. That
                ' is harmless, since the handler only sets SelectionLength to 0.
                AddHandler WControl.LostFocus, AddressOf subTextBox_Leave
            End If
            ' Labels and other controls get these two handlers as well. subOnEnter does nothing
            ' for a control whose Tag holds no item.
            AddHandler WControl.Enter, AddressOf subOnEnter
            AddHandler WControl.PreviewKeyDown, AddressOf MePreviewKeyDown
        Next
    End Sub

#End Region


#Region "公開メソッド"

    ''' <summary>
    ''' Writes all eight family slots for customer lngCCD in one transaction on a fresh clsKMFSUB
    ''' bound to the shared gobjCommDB. deldate is passed unchanged to each slot's write. If every
    ''' slot write reports success, the transaction is committed and True is returned; otherwise it
    ''' is rolled back and False is returned so the caller can report the failure.
    ''' </summary>
    Public Function CommitKmfSub(ByVal lngCCD As Int64, ByVal deldate As Integer) As Boolean
        ' Starts True and can only be cleared, so one failing slot is enough to force the rollback
        ' below.
        Dim rtn As Boolean = True

        ' The instance is created per call and used for every slot, so its transaction spans
        ' exactly this one save.
        Dim objKmfSub As New clsKMFSUB(ModH1001AFT_Main.gobjCommDB)
        ' The transaction must begin before the first slot write so that the eight writes are
        ' committed or rolled back as one unit.
        objKmfSub.BeginTransaction()
        ' Each slot has its own If rather than sitting in an AndAlso chain, so a failure in slot 1
        ' still lets slots 2 to 8 be attempted. For example, if only slot 3 returns False, all
        ' eight calls still run, rtn ends False and the rollback discards every write.
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報1, txt続柄1, txt家族名1, txt誕生日1, txt備考1, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報2, txt続柄2, txt家族名2, txt誕生日2, txt備考2, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報3, txt続柄3, txt家族名3, txt誕生日3, txt備考3, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報4, txt続柄4, txt家族名4, txt誕生日4, txt備考4, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報5, txt続柄5, txt家族名5, txt誕生日5, txt備考5, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報6, txt続柄6, txt家族名6, txt誕生日6, txt備考6, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報7, txt続柄7, txt家族名7, txt誕生日7, txt備考7, deldate) Then rtn = False
        If Not CommitKmfSub(objKmfSub, lngCCD, C_KMFSUB_SUB_家族情報8, txt続柄8, txt家族名8, txt誕生日8, txt備考8, deldate) Then rtn = False
        ' Commit or rollback happens once, after all eight slot writes have run.
        If rtn = True Then
            objKmfSub.Commit()
        Else
            objKmfSub.Rollback()
        End If

        Return rtn
    End Function

    ''' <summary>
    ''' Builds one slot's record from its four boxes and hands it to clsKMFSUB.CommitFamilyInfo,
    ''' returning that call's result unchanged. The public overload passes the same objKmfSub every
    ''' time, so all eight writes share its transaction.
    ''' </summary>
    Private Function CommitKmfSub(ByVal objKmfSub As clsKMFSUB, ByVal lngCCD As Int64, ByVal intSub As Integer, _
                                    ByVal txt続柄 As TextBox, ByVal txt家族名 As TextBox, _
                                    ByVal txt誕生日 As TextBox, ByVal txt備考 As TextBox, _
                                   ByVal deldate As Integer) As Boolean
        ' Every value is trimmed. The birthday also loses its slashes, so the display form written
        ' by SetDisplay turns back into digits: " 2001/02/03 " becomes "20010203". Text typed
        ' without slashes passes through as it is.
        Dim udtInfo As New clsKMFSUB.FamilyInfo( _
                                txt続柄.Text.Trim, txt家族名.Text.Trim, _
                                Replace(txt誕生日.Text.Trim, "/", ""), txt備考.Text.Trim)
        ' The Boolean from CommitFamilyInfo is the only success signal the public overload checks
        ' before choosing commit or rollback.
        Return objKmfSub.CommitFamilyInfo(lngCCD, intSub, udtInfo, deldate)
    End Function

#End Region

#Region "初期化"

    ''' <summary>
    ''' Clears the customer name and all 32 family boxes. Visibility, layout, Tag and the database
    ''' are left untouched, and udtKMF keeps its last value.
    ''' </summary>
    Public Sub sub画面初期化()
        txt顧客名.Text = Nothing
        txt続柄1.Text = Nothing
        txt家族名1.Text = Nothing
        txt誕生日1.Text = Nothing
        txt備考1.Text = Nothing
        txt続柄2.Text = Nothing
        txt家族名2.Text = Nothing
        txt誕生日2.Text = Nothing
        txt備考2.Text = Nothing
        txt続柄3.Text = Nothing
        txt家族名3.Text = Nothing
        txt誕生日3.Text = Nothing
        txt備考3.Text = Nothing
        txt続柄4.Text = Nothing
        txt家族名4.Text = Nothing
        txt誕生日4.Text = Nothing
        txt備考4.Text = Nothing
        txt続柄5.Text = Nothing
        txt家族名5.Text = Nothing
        txt誕生日5.Text = Nothing
        txt備考5.Text = Nothing
        txt続柄6.Text = Nothing
        txt家族名6.Text = Nothing
        txt誕生日6.Text = Nothing
        txt備考6.Text = Nothing
        txt続柄7.Text = Nothing
        txt家族名7.Text = Nothing
        txt誕生日7.Text = Nothing
        txt備考7.Text = Nothing
        txt続柄8.Text = Nothing
        txt家族名8.Text = Nothing
        txt誕生日8.Text = Nothing
        txt備考8.Text = Nothing
    End Sub

    ''' <summary>
    ''' Fills every box with its item's mstrNewSet, trimmed. Each Tag is read without a Nothing
    ''' check, so SetFormDefineXml must already have stored an item in all 33 boxes. The implicit
    ''' conversion from the Object Tag also relies on the project's Option Strict setting allowing
    ''' it.
    ''' </summary>
    Public Sub subSetDefault()
        Dim item As FormDefineXml.項目
        ' The customer-name box is filled too, even though SetFormDefineXml makes it read-only to
        ' the user.
        item = txt顧客名.Tag : txt顧客名.Text = item.mstrNewSet.Trim
        item = txt続柄1.Tag : txt続柄1.Text = item.mstrNewSet.Trim
        item = txt家族名1.Tag : txt家族名1.Text = item.mstrNewSet.Trim
        item = txt誕生日1.Tag : txt誕生日1.Text = item.mstrNewSet.Trim
        item = txt備考1.Tag : txt備考1.Text = item.mstrNewSet.Trim
        item = txt続柄2.Tag : txt続柄2.Text = item.mstrNewSet.Trim
        item = txt家族名2.Tag : txt家族名2.Text = item.mstrNewSet.Trim
        item = txt誕生日2.Tag : txt誕生日2.Text = item.mstrNewSet.Trim
        item = txt備考2.Tag : txt備考2.Text = item.mstrNewSet.Trim
        item = txt続柄3.Tag : txt続柄3.Text = item.mstrNewSet.Trim
        item = txt家族名3.Tag : txt家族名3.Text = item.mstrNewSet.Trim
        item = txt誕生日3.Tag : txt誕生日3.Text = item.mstrNewSet.Trim
        item = txt備考3.Tag : txt備考3.Text = item.mstrNewSet.Trim
        item = txt続柄4.Tag : txt続柄4.Text = item.mstrNewSet.Trim
        item = txt家族名4.Tag : txt家族名4.Text = item.mstrNewSet.Trim
        item = txt誕生日4.Tag : txt誕生日4.Text = item.mstrNewSet.Trim
        item = txt備考4.Tag : txt備考4.Text = item.mstrNewSet.Trim
        item = txt続柄5.Tag : txt続柄5.Text = item.mstrNewSet.Trim
        item = txt家族名5.Tag : txt家族名5.Text = item.mstrNewSet.Trim
        item = txt誕生日5.Tag : txt誕生日5.Text = item.mstrNewSet.Trim
        item = txt備考5.Tag : txt備考5.Text = item.mstrNewSet.Trim
        item = txt続柄6.Tag : txt続柄6.Text = item.mstrNewSet.Trim
        item = txt家族名6.Tag : txt家族名6.Text = item.mstrNewSet.Trim
        item = txt誕生日6.Tag : txt誕生日6.Text = item.mstrNewSet.Trim
        item = txt備考6.Tag : txt備考6.Text = item.mstrNewSet.Trim
        item = txt続柄7.Tag : txt続柄7.Text = item.mstrNewSet.Trim
        item = txt家族名7.Tag : txt家族名7.Text = item.mstrNewSet.Trim
        item = txt誕生日7.Tag : txt誕生日7.Text = item.mstrNewSet.Trim
        item = txt備考7.Tag : txt備考7.Text = item.mstrNewSet.Trim
        item = txt続柄8.Tag : txt続柄8.Text = item.mstrNewSet.Trim
        item = txt家族名8.Tag : txt家族名8.Text = item.mstrNewSet.Trim
        item = txt誕生日8.Tag : txt誕生日8.Text = item.mstrNewSet.Trim
        item = txt備考8.Tag : txt備考8.Text = item.mstrNewSet.Trim
    End Sub

#End Region


    ''' <summary>
    ''' 利用可能なコントロールが存在するか
    ''' </summary>
    ''' <remarks></remarks>
    Dim ExistEnabledControl As Boolean = True

    ''' <summary>
    ''' Runs whenever focus enters the page. ExistEnabledControl is False only after
    ''' SetFormDefineXml found no item the user's level allows. In that case a warning is shown and
    ''' the parent form is asked to move on to nextTabPage, so the user is not left on a page with
    ''' nothing to edit.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' The base call comes first, so the normal Enter event still reaches its subscribers
        ' before the page may send focus elsewhere.
        MyBase.OnEnter(e)
        DebugLog(Nothing)
        If ExistEnabledControl = False Then
            ' FncGET_MSG loads message 92 into gobjCommDB.mstrMsg_1, which the MsgBox then shows
            ' under the title 警告.
            ModH1001AFT_Main.gobjCommDB.FncGET_MSG(92, 0)
            MsgBox(ModH1001AFT_Main.gobjCommDB.mstrMsg_1, , "警告")
            ' The parent must be an mFrmH1001AFT; the CType fails if the page is hosted anywhere
            ' else.
            CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(nextTabPage)
        End If
    End Sub

#Region "内部メソッド"

    ''' <summary>
    ''' Loads the displayed values from udtKMF. It sets the trimmed customer name, then makes one
    ''' GetFamilyInfo call per slot, keyed by udt.mlngCCD and that slot's constant. Zokugara, Name
    ''' and Memo are copied into the boxes exactly as returned, with no trimming.
    ''' </summary>
    Private Sub SetDisplay()
        ' Read once into a local so all eight lookups use the same mlngCCD.
        Dim udt As clsKMF.mclsKMF.Data = udtKMF
        Dim udtInfo As clsKMFSUB.FamilyInfo
        Dim objKmfSub As clsKMFSUB

        '/// 顧客名
        txt顧客名.Text = udt.mstrNM.Trim
        ' One clsKMFSUB instance serves all eight reads, and no transaction is opened for them.
        objKmfSub = New clsKMFSUB(ModH1001AFT_Main.gobjCommDB)
        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報1)
        txt続柄1.Text = udtInfo.Zokugara
        txt家族名1.Text = udtInfo.Name
        ' A BirthDay of 0 is treated as no date and shown as an empty box. Any other number is
        ' laid out by the "0000/00/00" pattern, so 20010203 appears as "2001/02/03". CommitKmfSub
        ' strips the slashes again when saving.
        If udtInfo.BirthDay = 0 Then
            txt誕生日1.Text = Nothing
        Else
            txt誕生日1.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考1.Text = udtInfo.Memo

        ' Slots 2 to 8 repeat the slot 1 steps exactly, differing only in the slot constant and
        ' the target boxes. A change to one slot's handling must be copied to all of them.
        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報2)
        txt続柄2.Text = udtInfo.Zokugara
        txt家族名2.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日2.Text = Nothing
        Else
            txt誕生日2.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考2.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報3)
        txt続柄3.Text = udtInfo.Zokugara
        txt家族名3.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日3.Text = Nothing
        Else
            txt誕生日3.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考3.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報4)
        txt続柄4.Text = udtInfo.Zokugara
        txt家族名4.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日4.Text = Nothing
        Else
            txt誕生日4.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考4.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報5)
        txt続柄5.Text = udtInfo.Zokugara
        txt家族名5.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日5.Text = Nothing
        Else
            txt誕生日5.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考5.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報6)
        txt続柄6.Text = udtInfo.Zokugara
        txt家族名6.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日6.Text = Nothing
        Else
            txt誕生日6.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考6.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報7)
        txt続柄7.Text = udtInfo.Zokugara
        txt家族名7.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日7.Text = Nothing
        Else
            txt誕生日7.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考7.Text = udtInfo.Memo

        udtInfo = objKmfSub.GetFamilyInfo(udt.mlngCCD, C_KMFSUB_SUB_家族情報8)
        txt続柄8.Text = udtInfo.Zokugara
        txt家族名8.Text = udtInfo.Name
        If udtInfo.BirthDay = 0 Then
            txt誕生日8.Text = Nothing
        Else
            txt誕生日8.Text = Format$(udtInfo.BirthDay, "0000/00/00")
        End If
        txt備考8.Text = udtInfo.Memo
    End Sub

#End Region

    ''' <summary>
    ''' KeyDown
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub TabPage_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Logs the key, then applies the page's navigation rules. The method takes a KeyEventArgs
        ' and is public, so key presses reach it only when the code that receives KeyDown forwards
        ' them here.
        DebugLog("e.KeyCode=" & e.KeyCode.ToString)
        If e.KeyCode = Keys.Up Then '↑キー
            ' Up moves to the previous tab stop and Down to the next. Both wrap around and descend
            ' into nested containers, so these keys never move focus off the page.
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then '↓キー
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.Home Then 'HOMEキー
            ' Home acts only when the active control carries an item whose mintHome is above 0.
            ' Controls with no item in their Tag ignore the key.
            Dim itemdef As FormDefineXml.項目
            itemdef = Me.ActiveControl.Tag
            If itemdef IsNot Nothing Then
                If itemdef.mintHome > 0 Then
                    Call HomeKeyDown(itemdef)
                End If
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then 'ENTERキー or TABキー
            ' Processes pending window messages before the shared
            ' NnsTextBox.NnsTextBox.NnsErrValueSh flag is read, so handlers already queued have
            ' run first.
            Application.DoEvents()
            ' While the flag is True, focus stays on the current control.
            If NnsTextBox.NnsTextBox.NnsErrValueSh = False Then
                Dim blnNext As Boolean
                ' Unlike the arrow keys, this call does not wrap. On the last tab stop it returns
                ' False, and control passes to the next tab page instead of cycling back to the
                ' first box.
                blnNext = Me.SelectNextControl(ActiveControl, True, True, True, False)
                If blnNext = False Then
                    ' The parent form decides how nextTabPage is selected; this page only hands it
                    ' over.
                    CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(nextTabPage)
                End If
            End If
        ElseIf e.KeyCode = Keys.Space Then
            ' The space bar toggles only a control whose exact type is CheckBox.
            If Me.ActiveControl.GetType() Is GetType(CheckBox) Then
                CType(Me.ActiveControl, CheckBox).Checked = Not CType(Me.ActiveControl, CheckBox).Checked
            End If
        End If
    End Sub


    Private Sub HomeKeyDown(ByVal item As FormDefineXml.項目)
    End Sub


    ''' <summary>
    ''' Applies a screen definition. Each item is matched to one box by mXmlDataFamily and stored in
    ''' that box's Tag. The item decides whether the box is shown (and, for the customer name and
    ''' slot 1, its column label), where it sits, its tab order and whether it is enabled. Items
    ''' with a value not listed below are skipped, and boxes that get no item keep the state set by
    ''' the constructor.
    ''' </summary>
    Public Sub SetFormDefineXml(ByVal itemlist As System.Collections.Generic.List(Of FormDefineXml.項目))

        Dim item As FormDefineXml.項目
        ' Reset before the loop so that a previous definition cannot leave the flag True. An empty
        ' list therefore leaves it False, and OnEnter will send the user on to nextTabPage.
        ExistEnabledControl = False
        For Each item In itemlist

            ' Unlike the per-control tests below, mintLevel need not be above 0 here. Reaching
            ' either configured level is enough: a mintLevel of 3 with gintIni端末Level 5 and
            ' gintIni担当Level 2 passes, because 3 >= 2.
            If item.mintLevel >= gintIni端末Level Or item.mintLevel >= gintIni担当Level Then
                ExistEnabledControl = True
            End If

            ' Matching is by value. If the list holds two items for the same control, both are
            ' applied in list order, and the later one wins for Tag, position and tab settings.
            Select Case item.mXmlDataFamily
                ' The customer-name box is always read-only. When allowed, its label sits at
                ' mintPos1 and the box at mintPos2, both on line mintLine, and the box is enabled.
                ' Otherwise both stay hidden and the box stays disabled, but its Tag is still set
                ' so subSetDefault can read it.
                Case FormDefineXml.C_XmlDataFamily.顧客名
                    With item
                        lbl顧客名.Visible = False
                        txt顧客名.Visible = False
                        txt顧客名.Enabled = False
                        txt顧客名.ReadOnly = True
                        txt顧客名.Tag = item
                        ' Two conditions must both hold. mintLevel must be above 0, and it must
                        ' reach at least one of gintIni端末Level or gintIni担当Level. A level of 0
                        ' therefore always hides the control.
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl顧客名.Visible = True
                                txt顧客名.Visible = True
                                lbl顧客名.Text = .mstrName
                                lbl顧客名.Top = .mintLine
                                txt顧客名.Top = .mintLine
                                lbl顧客名.Left = .mintPos1
                                txt顧客名.Left = .mintPos2
                                txt顧客名.TabIndex = .mintIndex
                                ' Any non-zero mintTabStop makes the box a tab stop. With 0 the
                                ' box is left out of Tab order, and subOnEnter moves focus onward
                                ' if the box is entered anyway.
                                txt顧客名.TabStop = (.mintTabStop <> 0)
                                txt顧客名.Enabled = True
                            End If
                        End If
                    End With
                ' Slot 1 items also place the column labels shared by all eight rows. Each label
                ' sits 25 units above its box, at the box's Left, so a mintLine of 100 puts the
                ' label at Top 75. Hiding a slot 1 box also hides its column label, even when
                ' later slots in that column are shown.
                Case FormDefineXml.C_XmlDataFamily.続柄1
                    With item
                        lbl家族構成.Visible = False
                        lbl続柄.Visible = False
                        txt続柄1.Visible = False
                        txt続柄1.Enabled = False
                        txt続柄1.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl家族構成.Visible = True
                                lbl続柄.Visible = True
                                txt続柄1.Visible = True
                                lbl続柄.Text = .mstrName
                                lbl家族構成.Top = .mintLine - 25
                                ' lbl家族構成 takes its Left from lbl顧客名. That Left is the configured
                                ' position only if the customer-name item came earlier in the
                                ' list; otherwise the label's current Left is used.
                                lbl家族構成.Left = lbl顧客名.Left
                                lbl続柄.Top = .mintLine - 25
                                txt続柄1.Top = .mintLine
                                lbl続柄.Left = .mintPos1
                                txt続柄1.Left = .mintPos1
                                txt続柄1.TabIndex = .mintIndex
                                txt続柄1.TabStop = (.mintTabStop <> 0)
                                txt続柄1.Enabled = True
                            End If
                        End If
                    End With
                ' Same pattern as 続柄1, for the 家族名 column; the column label follows slot 1's box
                ' and is hidden with it.
                Case FormDefineXml.C_XmlDataFamily.家族名1
                    With item
                        lbl家族名.Visible = False
                        txt家族名1.Visible = False
                        txt家族名1.Enabled = False
                        txt家族名1.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl家族名.Visible = True
                                txt家族名1.Visible = True
                                lbl家族名.Text = .mstrName
                                lbl家族名.Top = .mintLine - 25
                                txt家族名1.Top = .mintLine
                                lbl家族名.Left = .mintPos1
                                txt家族名1.Left = .mintPos1
                                txt家族名1.TabIndex = .mintIndex
                                txt家族名1.TabStop = (.mintTabStop <> 0)
                                txt家族名1.Enabled = True
                            End If
                        End If
                    End With
                ' Same pattern for the 誕生日 column. The box holds the slashed form that SetDisplay
                ' writes and CommitKmfSub strips.
                Case FormDefineXml.C_XmlDataFamily.誕生日1
                    With item
                        lbl誕生日.Visible = False
                        txt誕生日1.Visible = False
                        txt誕生日1.Enabled = False
                        txt誕生日1.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl誕生日.Visible = True
                                txt誕生日1.Visible = True
                                lbl誕生日.Text = .mstrName
                                lbl誕生日.Top = .mintLine - 25
                                txt誕生日1.Top = .mintLine
                                lbl誕生日.Left = .mintPos1
                                txt誕生日1.Left = .mintPos1
                                txt誕生日1.TabIndex = .mintIndex
                                txt誕生日1.TabStop = (.mintTabStop <> 0)
                                txt誕生日1.Enabled = True
                            End If
                        End If
                    End With
                ' Same pattern for the 備考 column, the last of the four slot 1 columns that carry a
                ' label.
                Case FormDefineXml.C_XmlDataFamily.備考1
                    With item
                        lbl備考.Visible = False
                        txt備考1.Visible = False
                        txt備考1.Enabled = False
                        txt備考1.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                lbl備考.Visible = True
                                txt備考1.Visible = True
                                lbl備考.Text = .mstrName
                                lbl備考.Top = .mintLine - 25
                                txt備考1.Top = .mintLine
                                lbl備考.Left = .mintPos1
                                txt備考1.Left = .mintPos1
                                txt備考1.TabIndex = .mintIndex
                                txt備考1.TabStop = (.mintTabStop <> 0)
                                txt備考1.Enabled = True
                            End If
                        End If
                    End With
                ' Slots 2 to 8 have no labels of their own. Each box is hidden and tagged, and,
                ' when its level allows, placed at mintLine and mintPos1 with its own tab settings
                ' and enabled.
                Case FormDefineXml.C_XmlDataFamily.続柄2
                    With item
                        txt続柄2.Visible = False
                        txt続柄2.Enabled = False
                        txt続柄2.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄2.Visible = True
                                txt続柄2.Top = .mintLine
                                txt続柄2.Left = .mintPos1
                                txt続柄2.TabIndex = .mintIndex
                                txt続柄2.TabStop = (.mintTabStop <> 0)
                                txt続柄2.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名2
                    With item
                        txt家族名2.Visible = False
                        txt家族名2.Enabled = False
                        txt家族名2.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名2.Visible = True
                                txt家族名2.Top = .mintLine
                                txt家族名2.Left = .mintPos1
                                txt家族名2.TabIndex = .mintIndex
                                txt家族名2.TabStop = (.mintTabStop <> 0)
                                txt家族名2.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日2
                    With item
                        txt誕生日2.Visible = False
                        txt誕生日2.Enabled = False
                        txt誕生日2.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日2.Visible = True
                                txt誕生日2.Top = .mintLine
                                txt誕生日2.Left = .mintPos1
                                txt誕生日2.TabIndex = .mintIndex
                                txt誕生日2.TabStop = (.mintTabStop <> 0)
                                txt誕生日2.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考2
                    With item
                        txt備考2.Visible = False
                        txt備考2.Enabled = False
                        txt備考2.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考2.Visible = True
                                txt備考2.Top = .mintLine
                                txt備考2.Left = .mintPos1
                                txt備考2.TabIndex = .mintIndex
                                txt備考2.TabStop = (.mintTabStop <> 0)
                                txt備考2.Enabled = True
                            End If
                        End If
                    End With
                ' The blocks for slots 3 to 8 match slot 2 apart from the control names, so layout
                ' changes must be repeated in each.
                Case FormDefineXml.C_XmlDataFamily.続柄3
                    With item
                        txt続柄3.Visible = False
                        txt続柄3.Enabled = False
                        txt続柄3.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄3.Visible = True
                                txt続柄3.Top = .mintLine
                                txt続柄3.Left = .mintPos1
                                txt続柄3.TabIndex = .mintIndex
                                txt続柄3.TabStop = (.mintTabStop <> 0)
                                txt続柄3.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名3
                    With item
                        txt家族名3.Visible = False
                        txt家族名3.Enabled = False
                        txt家族名3.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名3.Visible = True
                                txt家族名3.Top = .mintLine
                                txt家族名3.Left = .mintPos1
                                txt家族名3.TabIndex = .mintIndex
                                txt家族名3.TabStop = (.mintTabStop <> 0)
                                txt家族名3.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日3
                    With item
                        txt誕生日3.Visible = False
                        txt誕生日3.Enabled = False
                        txt誕生日3.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日3.Visible = True
                                txt誕生日3.Top = .mintLine
                                txt誕生日3.Left = .mintPos1
                                txt誕生日3.TabIndex = .mintIndex
                                txt誕生日3.TabStop = (.mintTabStop <> 0)
                                txt誕生日3.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考3
                    With item
                        txt備考3.Visible = False
                        txt備考3.Enabled = False
                        txt備考3.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考3.Visible = True
                                txt備考3.Top = .mintLine
                                txt備考3.Left = .mintPos1
                                txt備考3.TabIndex = .mintIndex
                                txt備考3.TabStop = (.mintTabStop <> 0)
                                txt備考3.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.続柄4
                    With item
                        txt続柄4.Visible = False
                        txt続柄4.Enabled = False
                        txt続柄4.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄4.Visible = True
                                txt続柄4.Top = .mintLine
                                txt続柄4.Left = .mintPos1
                                txt続柄4.TabIndex = .mintIndex
                                txt続柄4.TabStop = (.mintTabStop <> 0)
                                txt続柄4.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名4
                    With item
                        txt家族名4.Visible = False
                        txt家族名4.Enabled = False
                        txt家族名4.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名4.Visible = True
                                txt家族名4.Top = .mintLine
                                txt家族名4.Left = .mintPos1
                                txt家族名4.TabIndex = .mintIndex
                                txt家族名4.TabStop = (.mintTabStop <> 0)
                                txt家族名4.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日4
                    With item
                        txt誕生日4.Visible = False
                        txt誕生日4.Enabled = False
                        txt誕生日4.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日4.Visible = True
                                txt誕生日4.Top = .mintLine
                                txt誕生日4.Left = .mintPos1
                                txt誕生日4.TabIndex = .mintIndex
                                txt誕生日4.TabStop = (.mintTabStop <> 0)
                                txt誕生日4.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考4
                    With item
                        txt備考4.Visible = False
                        txt備考4.Enabled = False
                        txt備考4.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考4.Visible = True
                                txt備考4.Top = .mintLine
                                txt備考4.Left = .mintPos1
                                txt備考4.TabIndex = .mintIndex
                                txt備考4.TabStop = (.mintTabStop <> 0)
                                txt備考4.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.続柄5
                    With item
                        txt続柄5.Visible = False
                        txt続柄5.Enabled = False
                        txt続柄5.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄5.Visible = True
                                txt続柄5.Top = .mintLine
                                txt続柄5.Left = .mintPos1
                                txt続柄5.TabIndex = .mintIndex
                                txt続柄5.TabStop = (.mintTabStop <> 0)
                                txt続柄5.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名5
                    With item
                        txt家族名5.Visible = False
                        txt家族名5.Enabled = False
                        txt家族名5.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名5.Visible = True
                                txt家族名5.Top = .mintLine
                                txt家族名5.Left = .mintPos1
                                txt家族名5.TabIndex = .mintIndex
                                txt家族名5.TabStop = (.mintTabStop <> 0)
                                txt家族名5.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日5
                    With item
                        txt誕生日5.Visible = False
                        txt誕生日5.Enabled = False
                        txt誕生日5.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日5.Visible = True
                                txt誕生日5.Top = .mintLine
                                txt誕生日5.Left = .mintPos1
                                txt誕生日5.TabIndex = .mintIndex
                                txt誕生日5.TabStop = (.mintTabStop <> 0)
                                txt誕生日5.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考5
                    With item
                        txt備考5.Visible = False
                        txt備考5.Enabled = False
                        txt備考5.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考5.Visible = True
                                txt備考5.Top = .mintLine
                                txt備考5.Left = .mintPos1
                                txt備考5.TabIndex = .mintIndex
                                txt備考5.TabStop = (.mintTabStop <> 0)
                                txt備考5.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.続柄6
                    With item
                        txt続柄6.Visible = False
                        txt続柄6.Enabled = False
                        txt続柄6.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄6.Visible = True
                                txt続柄6.Top = .mintLine
                                txt続柄6.Left = .mintPos1
                                txt続柄6.TabIndex = .mintIndex
                                txt続柄6.TabStop = (.mintTabStop <> 0)
                                txt続柄6.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名6
                    With item
                        txt家族名6.Visible = False
                        txt家族名6.Enabled = False
                        txt家族名6.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名6.Visible = True
                                txt家族名6.Top = .mintLine
                                txt家族名6.Left = .mintPos1
                                txt家族名6.TabIndex = .mintIndex
                                txt家族名6.TabStop = (.mintTabStop <> 0)
                                txt家族名6.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日6
                    With item
                        txt誕生日6.Visible = False
                        txt誕生日6.Enabled = False
                        txt誕生日6.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日6.Visible = True
                                txt誕生日6.Top = .mintLine
                                txt誕生日6.Left = .mintPos1
                                txt誕生日6.TabIndex = .mintIndex
                                txt誕生日6.TabStop = (.mintTabStop <> 0)
                                txt誕生日6.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考6
                    With item
                        txt備考6.Visible = False
                        txt備考6.Enabled = False
                        txt備考6.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考6.Visible = True
                                txt備考6.Top = .mintLine
                                txt備考6.Left = .mintPos1
                                txt備考6.TabIndex = .mintIndex
                                txt備考6.TabStop = (.mintTabStop <> 0)
                                txt備考6.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.続柄7
                    With item
                        txt続柄7.Visible = False
                        txt続柄7.Enabled = False
                        txt続柄7.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄7.Visible = True
                                txt続柄7.Top = .mintLine
                                txt続柄7.Left = .mintPos1
                                txt続柄7.TabIndex = .mintIndex
                                txt続柄7.TabStop = (.mintTabStop <> 0)
                                txt続柄7.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名7
                    With item
                        txt家族名7.Visible = False
                        txt家族名7.Enabled = False
                        txt家族名7.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名7.Visible = True
                                txt家族名7.Top = .mintLine
                                txt家族名7.Left = .mintPos1
                                txt家族名7.TabIndex = .mintIndex
                                txt家族名7.TabStop = (.mintTabStop <> 0)
                                txt家族名7.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日7
                    With item
                        txt誕生日7.Visible = False
                        txt誕生日7.Enabled = False
                        txt誕生日7.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日7.Visible = True
                                txt誕生日7.Top = .mintLine
                                txt誕生日7.Left = .mintPos1
                                txt誕生日7.TabIndex = .mintIndex
                                txt誕生日7.TabStop = (.mintTabStop <> 0)
                                txt誕生日7.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.備考7
                    With item
                        txt備考7.Visible = False
                        txt備考7.Enabled = False
                        txt備考7.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考7.Visible = True
                                txt備考7.Top = .mintLine
                                txt備考7.Left = .mintPos1
                                txt備考7.TabIndex = .mintIndex
                                txt備考7.TabStop = (.mintTabStop <> 0)
                                txt備考7.Enabled = True
                            End If
                        End If
                    End With
                ' When Enter or Tab is pressed in TabPage_KeyDown, the page is left from whichever
                ' enabled tab stop has the highest TabIndex. That need not be a slot 8 box, since
                ' the order comes entirely from each item's mintIndex.
                Case FormDefineXml.C_XmlDataFamily.続柄8
                    With item
                        txt続柄8.Visible = False
                        txt続柄8.Enabled = False
                        txt続柄8.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt続柄8.Visible = True
                                txt続柄8.Top = .mintLine
                                txt続柄8.Left = .mintPos1
                                txt続柄8.TabIndex = .mintIndex
                                txt続柄8.TabStop = (.mintTabStop <> 0)
                                txt続柄8.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.家族名8
                    With item
                        txt家族名8.Visible = False
                        txt家族名8.Enabled = False
                        txt家族名8.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt家族名8.Visible = True
                                txt家族名8.Top = .mintLine
                                txt家族名8.Left = .mintPos1
                                txt家族名8.TabIndex = .mintIndex
                                txt家族名8.TabStop = (.mintTabStop <> 0)
                                txt家族名8.Enabled = True
                            End If
                        End If
                    End With
                Case FormDefineXml.C_XmlDataFamily.誕生日8
                    With item
                        txt誕生日8.Visible = False
                        txt誕生日8.Enabled = False
                        txt誕生日8.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt誕生日8.Visible = True
                                txt誕生日8.Top = .mintLine
                                txt誕生日8.Left = .mintPos1
                                txt誕生日8.TabIndex = .mintIndex
                                txt誕生日8.TabStop = (.mintTabStop <> 0)
                                txt誕生日8.Enabled = True
                            End If
                        End If
                    End With
                ' Any mXmlDataFamily value not matched by one of these cases falls through the
                ' Select without effect, apart from the ExistEnabledControl test above.
                Case FormDefineXml.C_XmlDataFamily.備考8
                    With item
                        txt備考8.Visible = False
                        txt備考8.Enabled = False
                        txt備考8.Tag = item
                        If .mintLevel > 0 Then
                            If .mintLevel >= gintIni端末Level Or .mintLevel >= gintIni担当Level Then
                                txt備考8.Visible = True
                                txt備考8.Top = .mintLine
                                txt備考8.Left = .mintPos1
                                txt備考8.TabIndex = .mintIndex
                                txt備考8.TabStop = (.mintTabStop <> 0)
                                txt備考8.Enabled = True
                            End If
                        End If
                    End With
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Passes the entered control's mstrMemo1 to the parent form's ShowMemo. A control whose item
    ''' has mintTabStop 0 cannot keep focus: entering it, for example by a mouse click, moves focus
    ''' straight on to the next tab stop, and no memo is shown.
    ''' </summary>
    Private Sub subOnEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim WControl As Control
        WControl = DirectCast(sender, Control)

        Dim item As FormDefineXml.項目
        item = WControl.Tag
        ' Labels and other controls without an item in their Tag are left alone.
        If item IsNot Nothing Then
            If item.mintTabStop = 0 Then
                ' This move wraps and stops only at tab stops, like the Down key in
                ' TabPage_KeyDown.
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                Exit Sub
            End If
            ' As in OnEnter, the parent must be an mFrmH1001AFT.
            CType(Me.ParentForm, mFrmH1001AFT).ShowMemo(item.mstrMemo1)
        End If
    End Sub

    ''' <summary>
    ''' Clears any highlighted text when a NnsTextBox leaves or loses focus, so the box does not
    ''' keep showing a selection. The sender is cast to TextBox both for its Name in the log and for
    ''' SelectionLength.
    ''' </summary>
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        DebugLog("sender=" & DirectCast(sender, TextBox).Name)
        ' テキストの選択を解除する
        DirectCast(sender, TextBox).SelectionLength = 0
    End Sub

    ''' <summary>
    ''' Marks the four arrow keys and Tab as input keys for the control that has focus. Without
    ''' this, Windows Forms treats them as dialog navigation keys and moves focus itself, and
    ''' KeyDown is never raised for them. Left and Right stay inside the box for caret movement,
    ''' since TabPage_KeyDown does not handle them.
    ''' </summary>
    Private Sub MePreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Select Case e.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Tab
                ' Other keys keep their default classification.
                e.IsInputKey = True
        End Select
    End Sub

End Class
