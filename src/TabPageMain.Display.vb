' Fills the controls of a customer entry tab page in three ways and handles its keyboard
' navigation. sub画面初期化 blanks every field, subSetDefault loads defaults from each control's Tag (a
' FormDefineXml.項目 whose mstrNewSet holds the default), and SetDisplay copies the record held in
' udtKMF. TabPage_KeyDown moves focus on Up, Down, Enter and Tab, toggles check boxes on Space,
' and on Home opens a master lookup dialog through HomeKeyDown, which writes the chosen code and
' name back into the matching fields. Numbers are shown through Format patterns; for example
' "0000/00/00" splits an 8-digit value 4/2/2, so 12345678 shows as 1234/56/78. The parent form
' must be mFrmH1001AFT, because several casts to that type throw otherwise.
Partial Public Class TabPageMain
    Inherits System.Windows.Forms.UserControl

    '****************************
    ' 画面クリア
    '****************************
    Public Sub sub画面初期化() '**2004.04.02**
        ' Setting a TextBox's Text to Nothing leaves it empty. The Tags and udtKMF are not
        ' touched, so subSetDefault can reapply the defaults afterwards.
        Me.txt履歴コード.Text = Nothing
        Me.lbl履歴名前.Text = ""
        Me.txt顧客名.Text = Nothing
        Me.txtカナ名.Text = Nothing
        Me.txt電話番号.Text = Nothing
        Me.txt携帯番号.Text = Nothing
        Me.txtFAX番号.Text = Nothing
        Me.txtメールアドレス.Text = Nothing
        Me.txtメールアドレス１.Text = Nothing
        Me.txt郵便番号.Text = Nothing
        Me.txt住所１.Text = Nothing
        Me.txt住所２.Text = Nothing
        Me.txt住所３.Text = Nothing
        Me.txt加入店.Text = Nothing
        Me.lbl加入店名.Text = Nothing
        Me.txt担当者.Text = Nothing
        Me.lbl担当者名.Text = Nothing
        Me.txt入会日.Text = Nothing
        Me.chk買上履歴集計.Checked = False
        Me.txtDM.Text = Nothing
        Me.chkメール送付.Checked = False
        Me.txt生年月日.Text = Nothing
        Me.txt性別.Text = Nothing
        Me.txt結婚.Text = Nothing
        Me.txt職業.Text = Nothing
        Me.lbl職業名.Text = Nothing
        Me.txt地区.Text = Nothing
        Me.lbl地区名.Text = Nothing
        Me.txtランク.Text = Nothing
        Me.txt備考.Text = Nothing

        Me.txtKFLG.Text = ""     '**2004.04.02**
        Me.txtNBRITU.Text = ""

    End Sub

    '***************************************
    ' *機能     ：初期値セット
    '***************************************
    Public Sub subSetDefault()
        Dim item As FormDefineXml.項目
        ' Every Tag read with CType must hold a FormDefineXml.項目. A Tag of another type throws,
        ' and a Nothing Tag fails on the next member access. Only txtKFLG and txtNBRITU have a
        ' fallback.
        item = CType(Me.txt履歴コード.Tag, FormDefineXml.項目)
        ' Val returns 0 for empty or non-numeric text, so a blank default takes the parent form's
        ' customer code. "12abc" becomes 12.
        If Val(item.mstrNewSet) = 0 Then
            Me.txt履歴コード.Text = CType(Me.ParentForm, mFrmH1001AFT).Txt顧客コードText
        Else
            ' "#0" always shows at least one digit and has no grouping separators.
            Me.txt履歴コード.Text = Format(CLng(Val(item.mstrNewSet)), "#0")
        End If

        item = CType(Me.txt顧客名.Tag, FormDefineXml.項目)
        ' Text defaults are trimmed. mstrNewSet must not be Nothing here, because Trim is called
        ' on it directly.
        Me.txt顧客名.Text = item.mstrNewSet.Trim

        item = CType(Me.txtカナ名.Tag, FormDefineXml.項目)
        Me.txtカナ名.Text = item.mstrNewSet.Trim

        item = CType(Me.txt電話番号.Tag, FormDefineXml.項目)
        Me.txt電話番号.Text = item.mstrNewSet.Trim

        item = CType(Me.txt携帯番号.Tag, FormDefineXml.項目)
        Me.txt携帯番号.Text = item.mstrNewSet.Trim

        item = CType(Me.txtFAX番号.Tag, FormDefineXml.項目)
        Me.txtFAX番号.Text = item.mstrNewSet.Trim

        item = CType(Me.txt郵便番号.Tag, FormDefineXml.項目)
        Me.txt郵便番号.Text = item.mstrNewSet.Trim

        item = CType(Me.txt住所１.Tag, FormDefineXml.項目)
        Me.txt住所１.Text = item.mstrNewSet.Trim

        item = CType(Me.txt住所２.Tag, FormDefineXml.項目)
        Me.txt住所２.Text = item.mstrNewSet.Trim

        item = CType(Me.txt住所３.Tag, FormDefineXml.項目)
        Me.txt住所３.Text = item.mstrNewSet.Trim

        item = CType(Me.txtメールアドレス.Tag, FormDefineXml.項目)
        Me.txtメールアドレス.Text = item.mstrNewSet.Trim

        item = CType(Me.txtメールアドレス１.Tag, FormDefineXml.項目)
        Me.txtメールアドレス１.Text = item.mstrNewSet.Trim

        item = CType(Me.txt備考.Tag, FormDefineXml.項目)
        Me.txt備考.Text = item.mstrNewSet.Trim

        ' Store and staff defaults come from global ini values, not from the Tags. Their names are
        ' looked up by code.
        Me.txt加入店.Text = gintIni店舗.ToString
        Me.lbl加入店名.Text = fncGetTenpoName(gintIni店舗)

        Me.txt担当者.Text = glngIni担当者.ToString
        Me.lbl担当者名.Text = fncGetTantoName(glngIni担当者)

        ' The join date is always the system date from gobjCommDB, whatever the Tag says.
        Me.txt入会日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")

        item = CType(Me.txt生年月日.Tag, FormDefineXml.項目)
        ' An empty default becomes 0, which displays as "0000/00/00" rather than blank.
        Me.txt生年月日.Text = Format(CInt(Val(item.mstrNewSet)), "0000/00/00")

        item = CType(Me.txt性別.Tag, FormDefineXml.項目)
        Me.txt性別.Text = Format(CInt(Val(item.mstrNewSet)), "0")

        item = CType(Me.txt結婚.Tag, FormDefineXml.項目)
        Me.txt結婚.Text = Format(CInt(Val(item.mstrNewSet)), "0")

        item = CType(Me.txt職業.Tag, FormDefineXml.項目)
        Me.txt職業.Text = Format(CLng(Val(item.mstrNewSet)), "#0")
        Me.lbl職業名.Text = Nothing

        item = CType(Me.txt地区.Tag, FormDefineXml.項目)
        Me.txt地区.Text = Format(CDec(Val(item.mstrNewSet)), "#0")
        ' Unlike SetDisplay, the name is looked up even when the code is 0.
        Me.lbl地区名.Text = fncGetSName(C_Main_地区, CInt(Val(item.mstrNewSet)))

        item = CType(Me.txtランク.Tag, FormDefineXml.項目)
        Me.txtランク.Text = Format(CDec(Val(item.mstrNewSet)), "#0")

        item = CType(Me.txtDM.Tag, FormDefineXml.項目)
        ' Unlike the numeric fields, the raw mstrNewSet string is passed to Format without Val.
        Me.txtDM.Text = Format(item.mstrNewSet, "0")

        item = CType(Me.chk買上履歴集計.Tag, FormDefineXml.項目)
        ' Any nonzero value checks the box: "1" or "2" checks it, while "" or "0" leaves it clear.
        If Val(item.mstrNewSet) = 0 Then
            Me.chk買上履歴集計.Checked = False
        Else
            Me.chk買上履歴集計.Checked = True
        End If

        item = CType(Me.chkメール送付.Tag, FormDefineXml.項目)
        If Val(item.mstrNewSet) = 0 Then
            Me.chkメール送付.Checked = False
        Else
            Me.chkメール送付.Checked = True
        End If

        ' 顧客区分 and 売上値引率 may be missing from the definition; then their default is 0.
        item = If(TryCast(Me.txtKFLG.Tag, FormDefineXml.項目), New FormDefineXml.項目)
        ' CDec followed by "#0" rounds a fractional default to a whole number, so "2.6" shows as
        ' 3.
        Me.txtKFLG.Text = Format(CDec(Val(item.mstrNewSet)), "#0")
        item = If(TryCast(Me.txtNBRITU.Tag, FormDefineXml.項目), New FormDefineXml.項目)
        Me.txtNBRITU.Text = Format(CDec(Val(item.mstrNewSet)), "#0")


    End Sub

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' The base OnEnter runs first, so Enter handlers fire before any warning box appears.
        MyBase.OnEnter(e)
        DebugLog(Nothing)
        ' When ExistEnabledControl is False, message 92 is fetched into mstrMsg_1 and shown as a
        ' modal warning.
        If ExistEnabledControl = False Then
            gobjCommDB.FncGET_MSG(92, 0)
            MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "警告")
        End If
    End Sub

    '***************************************
    ' *機能     ：（修正：デフォルトで表示するようにしたもの）
    ' 　機能   : 表示クリアの場合、前回データがある場合表示する
    '***************************************
    Private Sub SetDisplay()
        With Me.udtKMF
            ' In the gblnIkouKyaku case the record's code is also stored in the global
            ' glngIkouRereki.
            If gblnIkouKyaku Then
                '顧客履歴入力〔顧客異動入力から】の場合には、正規移行先登録する
                '顧客アンマッチ項の場合
                glngIkouRereki = .mlngCD        '顧客移行履歴コード
                ' When gintRireki_Out is 1, the history code text box keeps its current text.
                If gintRireki_Out <> 1 Then
                    '旧顧客コード
                    Me.txt履歴コード.Text = Format(.mlngCD, "#0")
                End If
            Else
                '顧客履歴コード　
                Me.txt履歴コード.Text = Format(.mlngCD, "#0")
            End If

            '*** 名前  黄色
            Me.lbl履歴名前.Text = fncGet顧客名(.mlngCD)

            Me.txt顧客名.Text = .mstrNM.Trim()
            Me.txtカナ名.Text = .mstrKANA.Trim()
            '電話番号
            Me.txt電話番号.Text = .mstrTEL.Trim()
            '携帯　電話番号
            Me.txt携帯番号.Text = .mstrKEITAI.Trim()
            '- ＦＡＸ番号
            Me.txtFAX番号.Text = .mstrFAX.Trim
            '郵便番号
            Me.txt郵便番号.Text = .mstrZIPCD.Trim()

            Me.txt住所１.Text = .mstrADDR1.Trim()
            Me.txt住所２.Text = .mstrADDR2.Trim()
            Me.txt住所３.Text = .mstrADDR3.Trim()

            Me.txtメールアドレス.Text = .mstrMAIL.Trim()
            Me.txtメールアドレス１.Text = .mstrMAIL1.Trim()
            Me.txt備考.Text = .mstrMEMO.Trim()

            ' "#0" shows a zero code as "0", not as blank.
            Me.txt加入店.Text = Format(.mintTENPO, "#0")
            Me.lbl加入店名.Text = fncGetTenpoName(.mintTENPO).Trim()

            Me.txt担当者.Text = Format(.mintTANTO, "#0")
            Me.lbl担当者名.Text = fncGetTantoName(.mintTANTO).Trim()

            Me.txt入会日.Text = Format(.mintNYUKAI, "0000/00/00")
            Me.txt生年月日.Text = Format(.mintTYMD, "0000/00/00")

            Me.txt性別.Text = Format(.mintSEX, "0")
            Me.txt結婚.Text = Format(.mintMARR, "0")
            Me.txt職業.Text = Format(.mintSYKGYO, "#0")

            Me.txt地区.Text = Format(.mintCHIKU, "#0")
            ' A district of 0 clears the name label instead of looking it up.
            If .mintCHIKU = 0 Then
                Me.lbl地区名.Text = Nothing
            Else
                Me.lbl地区名.Text = fncGetSName(C_Main_地区, .mintCHIKU)
            End If
            Me.txtランク.Text = Format(.mintRANK, "#0")
            Me.txtDM.Text = Format(.mintDMFLG, "0")

            ' As in subSetDefault, any nonzero flag checks the box.
            If .mintMEIFLG = 0 Then
                Me.chk買上履歴集計.Checked = False
            Else
                Me.chk買上履歴集計.Checked = True
            End If

            If .mintMAILFLG = 0 Then
                Me.chkメール送付.Checked = False
            Else
                Me.chkメール送付.Checked = True
            End If

            Me.txtKFLG.Text = Format(.mintKFLG, "#0")
            Me.txtNBRITU.Text = Format(.mintNBRITU, "#0")

        End With
    End Sub

    ''' <summary>
    ''' This is a public method taking KeyEventArgs rather than a wired handler, and it never sets
    ''' e.Handled. The SelectNextControl arguments are forward, tabStopOnly, nested and wrap.
    ''' </summary>
    Public Sub TabPage_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        DebugLog("e.KeyCode=" & e.KeyCode.ToString)
        '[↑]キー
        If e.KeyCode = Keys.Up Then
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.Home Then
            Dim item As FormDefineXml.項目
            ' A Tag of Nothing gives Nothing here. mintHome of 0 means no lookup is set for the
            ' field, so Home does nothing.
            item = CType(Me.ActiveControl.Tag, FormDefineXml.項目)
            If item IsNot Nothing AndAlso item.mintHome > 0 Then
                HomeKeyDown(item)
            End If
        ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            ' Pending messages are processed before the shared NnsTextBox.NnsErrValueSh flag is
            ' read. While that flag is True, focus does not move.
            Application.DoEvents()
            If NnsTextBox.NnsTextBox.NnsErrValueSh = False Then
                ' The last argument is False, so selection does not wrap. When there is no next
                ' control, blnSelected is False and focus moves to nextTabPage instead. Up and Down
                ' wrap and stay inside this page.
                Dim blnSelected As Boolean = Me.SelectNextControl(Me.ActiveControl, True, True, True, False)
                If blnSelected = False Then
                    CType(Me.ParentForm, mFrmH1001AFT).SelectNextTabPage(Me.nextTabPage)
                End If
            End If
        ElseIf e.KeyCode = Keys.Space Then
            ' The type test is exact, so a class derived from CheckBox is not toggled.
            If Me.ActiveControl.GetType Is GetType(CheckBox) Then
                CType(Me.ActiveControl, CheckBox).Checked = Not CType(Me.ActiveControl, CheckBox).Checked
            End If
        End If
    End Sub

    Private Sub HomeKeyDown(ByVal item As FormDefineXml.項目)
        ' Both search conditions are first reset to off and empty, then only condition 1 gets a
        ' label and range for the field's type. The master number comes from the Tag's mintHome.
        Dim objMST As New frmMASTER_GET.mfrmMASTER_GET
        With objMST
            .mobjCmn = gobjCommDB
            .mcnnMate = gobjCommDB.mcnnMate
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = Nothing
            .mlngInCond1_From = Nothing
            .mlngInCond1_To = Nothing
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = Nothing
            .mlngInCond2_From = Nothing
            .mlngInCond2_To = Nothing
            .mintInMaster = item.mintHome
            .mintInKaisya = gintIni会社
            Select Case item.mXmlDataMain
                Case FormDefineXml.C_XmlDataMain.履歴
                    '顧客コード
                    .mstrInCond1_Name = "履歴コード:"
                    .mlngInCond1_From = 0
                    ' Each range runs from 0 to all nines of the code's width: 14 digits here, 7
                    ' for postal codes and 5 for store, staff and district.
                    .mlngInCond1_To = 99999999999999
                Case FormDefineXml.C_XmlDataMain.郵便番号
                    '郵便番号
                    .mstrInCond1_Name = "郵便番号:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 9999999
                Case FormDefineXml.C_XmlDataMain.加入店
                    .mstrInCond1_Name = "店舗コード:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 99999
                Case FormDefineXml.C_XmlDataMain.担当者
                    .mstrInCond1_Name = "担当者コード:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 99999
                Case FormDefineXml.C_XmlDataMain.地区
                    ' District lookups also pass the C_Main_地区 subcategory, the same value
                    ' fncGetSName uses for district names.
                    .mintInMasterSub = C_Main_地区
                    .mstrInCond1_Name = "地区:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 99999
            End Select
            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If
            ' ShowDialog blocks until the dialog closes. mblnOutFlag True means a row was chosen,
            ' and the values are read back from the dialog's mlngOutCD, mstrOutNM and mstrOutNM2.
            .ShowDialog()
            If .mblnOutFlag = True Then

                Select Case item.mXmlDataMain
                    Case FormDefineXml.C_XmlDataMain.履歴
                        '顧客コード
                        Me.txt履歴コード.Text = Format(.mlngOutCD, "#0")

                        '*** 名前  黄色
                        Me.lbl履歴名前.Text = fncGet顧客名(.mlngOutCD)

                        ' After a pick, focus moves forward with wrap, as the Down key does.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case FormDefineXml.C_XmlDataMain.郵便番号
                        '郵便番号
                        Me.txt郵便番号.Text = Format(.mlngOutCD, "000-0000")

                        '*** 住所 列 （対象住所が未入力だった場合（ブランクだった場合））
                        If Me.txt住所１.Text.Trim = Nothing Then
                            ' In VB, trimmed text compared with Nothing is True when the text is
                            ' empty. Only blank address lines are filled, so addresses the user
                            ' typed are kept.
                            Me.txt住所１.Text = .mstrOutNM.Trim
                        End If

                        If Me.txt住所２.Text.Trim = Nothing Then
                            Me.txt住所２.Text = .mstrOutNM2.Trim
                        End If

                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case FormDefineXml.C_XmlDataMain.加入店
                        Me.txt加入店.Text = Format(.mlngOutCD, "#0")
                        Me.lbl加入店名.Text = .mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case FormDefineXml.C_XmlDataMain.担当者
                        Me.txt担当者.Text = Format(.mlngOutCD, "#0")
                        Me.lbl担当者名.Text = .mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

                    Case FormDefineXml.C_XmlDataMain.地区
                        Me.txt地区.Text = Format(.mlngOutCD, "#0")
                        Me.lbl地区名.Text = .mstrOutNM.Trim
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select

            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its outputs have been read.
            .Dispose()
            objMST = Nothing
        End With
    End Sub

End Class
