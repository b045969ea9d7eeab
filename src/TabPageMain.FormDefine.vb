' Builds the main tab page's input layout from a list of form-definition items and records which
' fields are active. Each item is matched by its kind to one fixed label and input control, or to
' a single checkbox, plus one fixed slot in the shared gobjKmf.mbln有効 array. Each matched case
' first hides and disables its controls, stores the item in the input control's Tag and clears its
' slot. It then shows, positions, orders and enables the controls and sets the slot to True only
' when the item's level is positive and reaches the terminal or staff level. ExistEnabledControl
' is recomputed on every call to record whether any item reached either level. After the loop the
' history-code textbox is forced enabled and out of the tab order, and disabled again when
' gintKmfCdInputKubn is 1.
Partial Public Class TabPageMain
    Inherits UserControl

#Region "画面項目の設定情報"
    '----------------------------------------------------------------------
    '   機能：Formで定義した項目をセットする
    ' 戻値：なし
    '----------------------------------------------------------------------
    Public Sub SetFormDefineXml(ByVal itemlist As List(Of FormDefineXml.項目))

        ' Reset before the loop so the flag reflects only the list passed to this call; an empty
        ' list leaves it False, and so does a list in which no item reaches either level.
        Me.ExistEnabledControl = False
        ' Items are handled in list order, and every case writes fixed controls, so if one kind
        ' appears twice the later item's layout, Tag and slot value replace the earlier one's.
        For Each item As FormDefineXml.項目 In itemlist
            ' Reaching either threshold is enough: level 3 with a terminal level of 5 and a staff
            ' level of 2 passes because 3 >= 2. This test has no mintLevel > 0 requirement, so it
            ' runs for every item, including kinds the Select below does not handle. With a level
            ' of 0 and a threshold of 0 the flag becomes True while the per-case check keeps that
            ' field hidden.
            If item.mintLevel >= gintIni端末Level Or
                    item.mintLevel >= gintIni担当Level Then
                ' The flag is only ever raised inside the loop, never lowered, so one qualifying
                ' item anywhere in the list leaves it True for the whole call.
                Me.ExistEnabledControl = True
            End If

            ' The item's kind chooses the case. A kind with no case here changes no control, Tag
            ' or slot, although it can still raise ExistEnabledControl above.
            Select Case item.mXmlDataMain

                ' History-code field; its gobjKmf.mbln有効 slot is index 2.
                Case FormDefineXml.C_XmlDataMain.履歴
                    With item
                        ' The controls are hidden and disabled before the level check. An item
                        ' that fails the check therefore leaves the field hidden even if an
                        ' earlier call had shown it.
                        Me.lbl履歴コード.Visible = False
                        Me.txt履歴コード.Visible = False
                        Me.txt履歴コード.Enabled = False
                        ' The slot is cleared together with the controls, so the slot and the
                        ' control's Enabled state agree once the case ends. The code after the
                        ' loop changes that for this field only.
                        gobjKmf.mbln有効(2) = False
                        ' The Tag is set whether or not the field is shown, so a hidden control
                        ' still carries its definition item.
                        Me.txt履歴コード.Tag = item
                        ' A level of 0 or below always keeps the field hidden, whatever the two
                        ' thresholds are. A positive level must still reach the terminal level or
                        ' the staff level.
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl履歴コード.Visible = True
                                Me.txt履歴コード.Visible = True
                                Me.lbl履歴コード.Text = .mstrName
                                ' The label and the textbox share mintLine as their Top, so they
                                ' sit on one row. mintPos1 places the label and mintPos2 places
                                ' the input.
                                Me.lbl履歴コード.Top = .mintLine
                                Me.txt履歴コード.Top = .mintLine
                                Me.lbl履歴コード.Left = .mintPos1
                                Me.txt履歴コード.Left = .mintPos2
                                ' TabIndex comes straight from the definition item, so the tab
                                ' order follows the XML values rather than the designer order.
                                Me.txt履歴コード.TabIndex = .mintIndex
                                Me.txt履歴コード.TabStop = .mintTabStop

                                ' Unlike the other code-plus-name fields, this name label is
                                ' placed from a fixed offset instead of mintPos3. With mintPos2 =
                                ' 200, its Left becomes 323.
                                Me.lbl履歴名前.Visible = True
                                Me.lbl履歴名前.Top = .mintLine
                                Me.lbl履歴名前.Left = .mintPos2 + 123
                                ' The slot is set and the textbox enabled only after layout and
                                ' tab settings are applied. This matches the existing note at the
                                ' end of the method about enabling after TabIndex.
                                gobjKmf.mbln有効(2) = True
                                Me.txt履歴コード.Enabled = True
                            End If
                        End If
                    End With

                ' Customer-name field; slot 4. The steps follow the same hide, tag, check, then
                ' show pattern as the history case.
                Case FormDefineXml.C_XmlDataMain.顧客名
                    With item
                        Me.lbl顧客名.Visible = False
                        Me.txt顧客名.Visible = False
                        Me.txt顧客名.Enabled = False
                        gobjKmf.mbln有効(4) = False
                        Me.txt顧客名.Tag = item
                        ' As in every case, a positive level is needed, and it must then reach
                        ' either threshold.
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl顧客名.Visible = True
                                Me.txt顧客名.Visible = True
                                Me.lbl顧客名.Text = .mstrName
                                Me.lbl顧客名.Top = .mintLine
                                Me.txt顧客名.Top = .mintLine
                                Me.lbl顧客名.Left = .mintPos1
                                Me.txt顧客名.Left = .mintPos2
                                Me.txt顧客名.TabIndex = .mintIndex
                                Me.txt顧客名.TabStop = .mintTabStop
                                ' The slot and Enabled become True together only on the passing
                                ' path.
                                gobjKmf.mbln有効(4) = True
                                Me.txt顧客名.Enabled = True
                            End If
                        End If
                    End With

                ' Kana-name field; slot 5. This is a plain label-plus-textbox layout.
                Case FormDefineXml.C_XmlDataMain.カナ
                    With item
                        Me.lblカナ名.Visible = False
                        Me.txtカナ名.Visible = False
                        Me.txtカナ名.Enabled = False
                        gobjKmf.mbln有効(5) = False
                        Me.txtカナ名.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblカナ名.Visible = True
                                Me.txtカナ名.Visible = True
                                Me.lblカナ名.Text = .mstrName
                                Me.lblカナ名.Top = .mintLine
                                Me.txtカナ名.Top = .mintLine
                                Me.lblカナ名.Left = .mintPos1
                                Me.txtカナ名.Left = .mintPos2
                                Me.txtカナ名.TabIndex = .mintIndex
                                Me.txtカナ名.TabStop = .mintTabStop
                                ' Slot 5 is True only while this field is visible and enabled.
                                gobjKmf.mbln有効(5) = True
                                Me.txtカナ名.Enabled = True
                            End If
                        End If
                    End With

                ' Phone-number field; slot 6.
                Case FormDefineXml.C_XmlDataMain.電話番号
                    With item
                        Me.lbl電話番号.Visible = False
                        Me.txt電話番号.Visible = False
                        Me.txt電話番号.Enabled = False
                        gobjKmf.mbln有効(6) = False
                        Me.txt電話番号.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl電話番号.Visible = True
                                Me.txt電話番号.Visible = True
                                Me.lbl電話番号.Text = .mstrName
                                Me.lbl電話番号.Top = .mintLine
                                Me.txt電話番号.Top = .mintLine
                                Me.lbl電話番号.Left = .mintPos1
                                Me.txt電話番号.Left = .mintPos2
                                Me.txt電話番号.TabIndex = .mintIndex
                                Me.txt電話番号.TabStop = .mintTabStop
                                ' The slot is marked after the field has been positioned and given
                                ' its tab order.
                                gobjKmf.mbln有効(6) = True
                                Me.txt電話番号.Enabled = True
                            End If
                        End If
                    End With

                ' Mobile-number field; slot 7.
                Case FormDefineXml.C_XmlDataMain.携帯番号
                    With item
                        Me.lbl携帯番号.Visible = False
                        Me.txt携帯番号.Visible = False
                        Me.txt携帯番号.Enabled = False
                        gobjKmf.mbln有効(7) = False
                        Me.txt携帯番号.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl携帯番号.Visible = True
                                Me.txt携帯番号.Visible = True
                                Me.lbl携帯番号.Text = .mstrName
                                Me.lbl携帯番号.Top = .mintLine
                                Me.txt携帯番号.Top = .mintLine
                                Me.lbl携帯番号.Left = .mintPos1
                                Me.txt携帯番号.Left = .mintPos2
                                Me.txt携帯番号.TabIndex = .mintIndex
                                Me.txt携帯番号.TabStop = .mintTabStop
                                ' Slot 7 is raised only on the passing path.
                                gobjKmf.mbln有効(7) = True
                                Me.txt携帯番号.Enabled = True
                            End If
                        End If
                    End With

                ' Fax-number field; slot 8.
                Case FormDefineXml.C_XmlDataMain.FAX番号
                    With item
                        Me.lblFAX番号.Visible = False
                        Me.txtFAX番号.Visible = False
                        Me.txtFAX番号.Enabled = False
                        gobjKmf.mbln有効(8) = False
                        Me.txtFAX番号.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblFAX番号.Visible = True
                                Me.txtFAX番号.Visible = True
                                Me.lblFAX番号.Text = .mstrName
                                Me.lblFAX番号.Top = .mintLine
                                Me.txtFAX番号.Top = .mintLine
                                Me.lblFAX番号.Left = .mintPos1
                                Me.txtFAX番号.Left = .mintPos2
                                Me.txtFAX番号.TabIndex = .mintIndex
                                Me.txtFAX番号.TabStop = .mintTabStop
                                ' The slot is raised together with enabling the textbox.
                                gobjKmf.mbln有効(8) = True
                                Me.txtFAX番号.Enabled = True
                            End If
                        End If
                    End With

                ' Postal-code field; slot 11. The slot numbers are fixed per field and are not
                ' contiguous with the neighbouring cases.
                Case FormDefineXml.C_XmlDataMain.郵便番号
                    With item
                        Me.lbl郵便番号.Visible = False
                        Me.txt郵便番号.Visible = False
                        Me.txt郵便番号.Enabled = False
                        gobjKmf.mbln有効(11) = False
                        Me.txt郵便番号.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl郵便番号.Visible = True
                                Me.txt郵便番号.Visible = True
                                Me.lbl郵便番号.Text = .mstrName
                                Me.lbl郵便番号.Top = .mintLine
                                Me.txt郵便番号.Top = .mintLine
                                Me.lbl郵便番号.Left = .mintPos1
                                Me.txt郵便番号.Left = .mintPos2
                                Me.txt郵便番号.TabIndex = .mintIndex
                                Me.txt郵便番号.TabStop = .mintTabStop
                                ' Slot 11 is set only on the passing path.
                                gobjKmf.mbln有効(11) = True
                                Me.txt郵便番号.Enabled = True
                            End If
                        End If
                    End With

                ' First address line; slot 12.
                Case FormDefineXml.C_XmlDataMain.住所1
                    With item
                        Me.lbl住所１.Visible = False
                        Me.txt住所１.Visible = False
                        Me.txt住所１.Enabled = False
                        gobjKmf.mbln有効(12) = False
                        Me.txt住所１.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl住所１.Visible = True
                                Me.txt住所１.Visible = True
                                Me.lbl住所１.Text = .mstrName
                                Me.lbl住所１.Top = .mintLine
                                Me.txt住所１.Top = .mintLine
                                Me.lbl住所１.Left = .mintPos1
                                Me.txt住所１.Left = .mintPos2
                                Me.txt住所１.TabIndex = .mintIndex
                                Me.txt住所１.TabStop = .mintTabStop
                                ' Slot 12 is set only on the passing path.
                                gobjKmf.mbln有効(12) = True
                                Me.txt住所１.Enabled = True
                            End If
                        End If
                    End With

                ' Second address line; slot 13.
                Case FormDefineXml.C_XmlDataMain.住所2
                    With item
                        Me.lbl住所２.Visible = False
                        Me.txt住所２.Visible = False
                        Me.txt住所２.Enabled = False
                        gobjKmf.mbln有効(13) = False
                        Me.txt住所２.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl住所２.Visible = True
                                Me.txt住所２.Visible = True
                                Me.lbl住所２.Text = .mstrName
                                Me.lbl住所２.Top = .mintLine
                                Me.txt住所２.Top = .mintLine
                                Me.lbl住所２.Left = .mintPos1
                                Me.txt住所２.Left = .mintPos2
                                Me.txt住所２.TabIndex = .mintIndex
                                Me.txt住所２.TabStop = .mintTabStop
                                ' Slot 13 is set only on the passing path.
                                gobjKmf.mbln有効(13) = True
                                Me.txt住所２.Enabled = True
                            End If
                        End If
                    End With

                ' Third address line; slot 14.
                Case FormDefineXml.C_XmlDataMain.住所3
                    With item
                        Me.lbl住所３.Visible = False
                        Me.txt住所３.Visible = False
                        Me.txt住所３.Enabled = False
                        gobjKmf.mbln有効(14) = False
                        Me.txt住所３.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl住所３.Visible = True
                                Me.txt住所３.Visible = True
                                Me.lbl住所３.Text = .mstrName
                                Me.lbl住所３.Top = .mintLine
                                Me.txt住所３.Top = .mintLine
                                Me.lbl住所３.Left = .mintPos1
                                Me.txt住所３.Left = .mintPos2
                                Me.txt住所３.TabIndex = .mintIndex
                                Me.txt住所３.TabStop = .mintTabStop
                                ' Slot 14 is set only on the passing path.
                                gobjKmf.mbln有効(14) = True
                                Me.txt住所３.Enabled = True
                            End If
                        End If
                    End With

                ' Mail-address field; slot 9. This case never assigns the label's Text, so the
                ' label keeps whatever caption it already has, and mstrName is ignored here.
                Case FormDefineXml.C_XmlDataMain.メール
                    With item
                        Me.lblメールアドレス.Visible = False
                        Me.txtメールアドレス.Visible = False
                        Me.txtメールアドレス.Enabled = False
                        gobjKmf.mbln有効(9) = False
                        Me.txtメールアドレス.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblメールアドレス.Visible = True
                                Me.txtメールアドレス.Visible = True
                                ' Only position, tab order and enabling come from the item in this
                                ' case.
                                Me.lblメールアドレス.Top = .mintLine
                                Me.txtメールアドレス.Top = .mintLine
                                Me.lblメールアドレス.Left = .mintPos1
                                Me.txtメールアドレス.Left = .mintPos2
                                Me.txtメールアドレス.TabIndex = .mintIndex
                                Me.txtメールアドレス.TabStop = .mintTabStop
                                ' Slot 9 is set only on the passing path.
                                gobjKmf.mbln有効(9) = True
                                Me.txtメールアドレス.Enabled = True
                            End If
                        End If
                    End With

                ' Second mail-address field; slot 10. Like the previous case, it leaves the label
                ' caption untouched.
                Case FormDefineXml.C_XmlDataMain.メール1
                    With item
                        Me.lblメールアドレス１.Visible = False
                        Me.txtメールアドレス１.Visible = False
                        Me.txtメールアドレス１.Enabled = False
                        gobjKmf.mbln有効(10) = False
                        Me.txtメールアドレス１.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblメールアドレス１.Visible = True
                                Me.txtメールアドレス１.Visible = True
                                Me.lblメールアドレス１.Top = .mintLine
                                Me.txtメールアドレス１.Top = .mintLine
                                Me.lblメールアドレス１.Left = .mintPos1
                                Me.txtメールアドレス１.Left = .mintPos2
                                Me.txtメールアドレス１.TabIndex = .mintIndex
                                Me.txtメールアドレス１.TabStop = .mintTabStop
                                ' Slot 10 is set only on the passing path.
                                gobjKmf.mbln有効(10) = True
                                Me.txtメールアドレス１.Enabled = True
                            End If
                        End If
                    End With

                ' Remarks field; slot 51.
                Case FormDefineXml.C_XmlDataMain.備考
                    With item
                        Me.lbl備考.Visible = False
                        Me.txt備考.Visible = False
                        Me.txt備考.Enabled = False
                        gobjKmf.mbln有効(51) = False
                        Me.txt備考.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl備考.Visible = True
                                Me.txt備考.Visible = True
                                ' From here on the captions are trimmed. Calling Trim on a Nothing
                                ' mstrName throws a NullReferenceException, whereas the untrimmed
                                ' assignments in the earlier cases would simply accept it.
                                Me.lbl備考.Text = .mstrName.Trim
                                Me.lbl備考.Top = .mintLine
                                Me.txt備考.Top = .mintLine
                                Me.lbl備考.Left = .mintPos1
                                Me.txt備考.Left = .mintPos2
                                Me.txt備考.TabIndex = .mintIndex
                                Me.txt備考.TabStop = .mintTabStop
                                ' Slot 51 is set only on the passing path.
                                gobjKmf.mbln有効(51) = True
                                Me.txt備考.Enabled = True
                            End If
                        End If
                    End With

                ' Member-store field; slot 16. It has three controls: a caption label, a code
                ' textbox and a name label. Only the textbox receives the Tag, tab settings and
                ' Enabled.
                Case FormDefineXml.C_XmlDataMain.加入店
                    With item
                        Me.lbl加入店.Visible = False
                        Me.txt加入店.Visible = False
                        ' The name label is hidden together with the other two, so all three
                        ' appear or disappear as a unit.
                        Me.lbl加入店名.Visible = False
                        Me.txt加入店.Enabled = False
                        gobjKmf.mbln有効(16) = False
                        Me.txt加入店.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl加入店.Visible = True
                                Me.txt加入店.Visible = True
                                Me.lbl加入店名.Visible = True
                                Me.lbl加入店.Text = .mstrName
                                Me.lbl加入店.Top = .mintLine
                                Me.txt加入店.Top = .mintLine
                                Me.lbl加入店名.Top = .mintLine
                                Me.lbl加入店.Left = .mintPos1
                                Me.txt加入店.Left = .mintPos2
                                ' mintPos3 places the name label to the right of the code input on
                                ' the same row.
                                Me.lbl加入店名.Left = .mintPos3
                                Me.txt加入店.TabIndex = .mintIndex
                                Me.txt加入店.TabStop = .mintTabStop
                                ' Slot 16 is set only on the passing path.
                                gobjKmf.mbln有効(16) = True
                                Me.txt加入店.Enabled = True
                            End If
                        End If
                    End With

                ' Staff field; slot 17. It uses the same three-control layout as the member-store
                ' field, with the name label at mintPos3.
                Case FormDefineXml.C_XmlDataMain.担当者
                    With item
                        Me.lbl担当者.Visible = False
                        Me.txt担当者.Visible = False
                        Me.lbl担当者名.Visible = False
                        Me.txt担当者.Enabled = False
                        gobjKmf.mbln有効(17) = False
                        Me.txt担当者.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl担当者.Visible = True
                                Me.txt担当者.Visible = True
                                Me.lbl担当者名.Visible = True
                                Me.lbl担当者.Text = .mstrName
                                Me.lbl担当者.Top = .mintLine
                                Me.txt担当者.Top = .mintLine
                                Me.lbl担当者名.Top = .mintLine
                                Me.lbl担当者.Left = .mintPos1
                                Me.txt担当者.Left = .mintPos2
                                ' The name label shares the row and takes its own horizontal
                                ' position.
                                Me.lbl担当者名.Left = .mintPos3
                                Me.txt担当者.TabIndex = .mintIndex
                                Me.txt担当者.TabStop = .mintTabStop
                                ' Slot 17 is set only on the passing path.
                                gobjKmf.mbln有効(17) = True
                                Me.txt担当者.Enabled = True
                            End If
                        End If
                    End With

                ' Join-date field; slot 19. This is a plain label-plus-textbox layout.
                Case FormDefineXml.C_XmlDataMain.入会日
                    With item
                        Me.lbl入会日.Visible = False
                        Me.txt入会日.Visible = False
                        Me.txt入会日.Enabled = False
                        gobjKmf.mbln有効(19) = False
                        Me.txt入会日.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl入会日.Visible = True
                                Me.txt入会日.Visible = True
                                Me.lbl入会日.Text = .mstrName
                                Me.lbl入会日.Top = .mintLine
                                Me.txt入会日.Top = .mintLine
                                Me.lbl入会日.Left = .mintPos1
                                Me.txt入会日.Left = .mintPos2
                                Me.txt入会日.TabIndex = .mintIndex
                                Me.txt入会日.TabStop = .mintTabStop
                                ' Slot 19 is set only on the passing path.
                                gobjKmf.mbln有効(19) = True
                                Me.txt入会日.Enabled = True
                            End If
                        End If
                    End With

                ' Birth-date field; slot 22.
                Case FormDefineXml.C_XmlDataMain.生年月日
                    With item
                        Me.lbl生年月日.Visible = False
                        Me.txt生年月日.Visible = False
                        Me.txt生年月日.Enabled = False
                        gobjKmf.mbln有効(22) = False
                        Me.txt生年月日.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl生年月日.Visible = True
                                Me.txt生年月日.Visible = True
                                Me.lbl生年月日.Text = .mstrName
                                Me.lbl生年月日.Top = .mintLine
                                Me.txt生年月日.Top = .mintLine
                                Me.lbl生年月日.Left = .mintPos1
                                Me.txt生年月日.Left = .mintPos2
                                Me.txt生年月日.TabIndex = .mintIndex
                                Me.txt生年月日.TabStop = .mintTabStop
                                ' Slot 22 is set only on the passing path.
                                gobjKmf.mbln有効(22) = True
                                Me.txt生年月日.Enabled = True
                            End If
                        End If
                    End With

                ' Gender field; slot 20. A comment label at mintPos3 is shown beside the input and
                ' hidden with it.
                Case FormDefineXml.C_XmlDataMain.性別
                    With item
                        Me.lbl性別.Visible = False
                        Me.txt性別.Visible = False
                        Me.lbl性別コメント.Visible = False
                        Me.txt性別.Enabled = False
                        gobjKmf.mbln有効(20) = False
                        Me.txt性別.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl性別.Visible = True
                                Me.txt性別.Visible = True
                                Me.lbl性別コメント.Visible = True
                                Me.lbl性別.Text = .mstrName.Trim
                                Me.lbl性別.Top = .mintLine
                                Me.txt性別.Top = .mintLine
                                ' All three controls share mintLine, so the comment label stays on
                                ' the input's row.
                                Me.lbl性別コメント.Top = .mintLine
                                Me.lbl性別.Left = .mintPos1
                                Me.txt性別.Left = .mintPos2
                                Me.lbl性別コメント.Left = .mintPos3
                                Me.txt性別.TabIndex = .mintIndex
                                Me.txt性別.TabStop = .mintTabStop
                                ' Slot 20 is set only on the passing path.
                                gobjKmf.mbln有効(20) = True
                                Me.txt性別.Enabled = True
                            End If
                        End If
                    End With

                ' Marriage field; slot 21. It has the same three-control layout, with a comment
                ' label.
                Case FormDefineXml.C_XmlDataMain.結婚
                    With item
                        Me.lbl結婚.Visible = False
                        Me.txt結婚.Visible = False
                        Me.lbl結婚コメント.Visible = False
                        Me.txt結婚.Enabled = False
                        gobjKmf.mbln有効(21) = False
                        Me.txt結婚.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl結婚.Visible = True
                                Me.txt結婚.Visible = True
                                Me.lbl結婚コメント.Visible = True
                                Me.lbl結婚.Text = .mstrName.Trim
                                Me.lbl結婚.Top = .mintLine
                                Me.txt結婚.Top = .mintLine
                                Me.lbl結婚コメント.Top = .mintLine
                                Me.lbl結婚.Left = .mintPos1
                                Me.txt結婚.Left = .mintPos2
                                ' The comment label is placed at mintPos3, to the right of the
                                ' input.
                                Me.lbl結婚コメント.Left = .mintPos3
                                Me.txt結婚.TabIndex = .mintIndex
                                Me.txt結婚.TabStop = .mintTabStop
                                ' Slot 21 is set only on the passing path.
                                gobjKmf.mbln有効(21) = True
                                Me.txt結婚.Enabled = True
                            End If
                        End If
                    End With

                ' Occupation field; slot 23. The name label is positioned at mintPos3, but both
                ' branches set it invisible, so this method never shows it.
                Case FormDefineXml.C_XmlDataMain.職業
                    With item
                        Me.lbl職業.Visible = False
                        Me.txt職業.Visible = False
                        Me.lbl職業名.Visible = False
                        Me.txt職業.Enabled = False
                        gobjKmf.mbln有効(23) = False
                        Me.txt職業.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl職業.Visible = True
                                Me.txt職業.Visible = True
                                ' This field's name label is assigned False even on the passing
                                ' path, unlike the other name labels.
                                Me.lbl職業名.Visible = False
                                Me.lbl職業.Text = .mstrName.Trim
                                Me.lbl職業.Top = .mintLine
                                Me.txt職業.Top = .mintLine
                                Me.lbl職業名.Top = .mintLine
                                Me.lbl職業.Left = .mintPos1
                                Me.txt職業.Left = .mintPos2
                                Me.lbl職業名.Left = .mintPos3
                                Me.txt職業.TabIndex = .mintIndex
                                Me.txt職業.TabStop = .mintTabStop
                                ' Slot 23 is set only on the passing path.
                                gobjKmf.mbln有効(23) = True
                                Me.txt職業.Enabled = True
                            End If
                        End If
                    End With

                ' District field; slot 24. The name label is shown together with the code input
                ' here.
                Case FormDefineXml.C_XmlDataMain.地区
                    With item
                        Me.lbl地区.Visible = False
                        Me.txt地区.Visible = False
                        Me.lbl地区名.Visible = False
                        Me.txt地区.Enabled = False
                        gobjKmf.mbln有効(24) = False
                        Me.txt地区.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lbl地区.Visible = True
                                Me.txt地区.Visible = True
                                Me.lbl地区名.Visible = True
                                Me.lbl地区.Text = .mstrName.Trim
                                Me.lbl地区.Top = .mintLine
                                Me.txt地区.Top = .mintLine
                                Me.lbl地区名.Top = .mintLine
                                Me.lbl地区.Left = .mintPos1
                                Me.txt地区.Left = .mintPos2
                                ' The name label sits at mintPos3 on the same row.
                                Me.lbl地区名.Left = .mintPos3
                                Me.txt地区.TabIndex = .mintIndex
                                Me.txt地区.TabStop = .mintTabStop
                                ' Slot 24 is set only on the passing path.
                                gobjKmf.mbln有効(24) = True
                                Me.txt地区.Enabled = True
                            End If
                        End If
                    End With

                ' Rank field; slot 25. This is a plain label-plus-textbox layout.
                Case FormDefineXml.C_XmlDataMain.ランク
                    With item
                        Me.lblランク.Visible = False
                        Me.txtランク.Visible = False
                        Me.txtランク.Enabled = False
                        gobjKmf.mbln有効(25) = False
                        Me.txtランク.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblランク.Visible = True
                                Me.txtランク.Visible = True
                                Me.lblランク.Text = .mstrName.Trim
                                Me.lblランク.Top = .mintLine
                                Me.txtランク.Top = .mintLine
                                Me.lblランク.Left = .mintPos1
                                Me.txtランク.Left = .mintPos2
                                Me.txtランク.TabIndex = .mintIndex
                                Me.txtランク.TabStop = .mintTabStop
                                ' Slot 25 is set only on the passing path.
                                gobjKmf.mbln有効(25) = True
                                Me.txtランク.Enabled = True
                            End If
                        End If
                    End With

                ' DM field; slot 33. A comment label at mintPos3 is shown and hidden together with
                ' the input.
                Case FormDefineXml.C_XmlDataMain.DM送付
                    With item
                        Me.lblDM.Visible = False
                        Me.txtDM.Visible = False
                        Me.lblDMコメント.Visible = False
                        Me.txtDM.Enabled = False
                        gobjKmf.mbln有効(33) = False
                        Me.txtDM.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblDM.Visible = True
                                Me.txtDM.Visible = True
                                Me.lblDMコメント.Visible = True
                                Me.lblDM.Text = .mstrName.Trim
                                Me.lblDM.Top = .mintLine
                                Me.txtDM.Top = .mintLine
                                Me.lblDMコメント.Top = .mintLine
                                Me.lblDM.Left = .mintPos1
                                Me.txtDM.Left = .mintPos2
                                ' The comment label is placed to the right of the DM input.
                                Me.lblDMコメント.Left = .mintPos3
                                Me.txtDM.TabIndex = .mintIndex
                                Me.txtDM.TabStop = .mintTabStop
                                ' Slot 33 is set only on the passing path.
                                gobjKmf.mbln有効(33) = True
                                Me.txtDM.Enabled = True
                            End If
                        End If
                    End With

                ' Purchase-total checkbox; slot 32. There is a single control, so the item's name
                ' becomes the checkbox Text, only mintPos1 is used and mintPos2 and mintPos3 are
                ' ignored.
                Case FormDefineXml.C_XmlDataMain.買上集計
                    With item
                        Me.chk買上履歴集計.Visible = False
                        Me.chk買上履歴集計.Enabled = False
                        gobjKmf.mbln有効(32) = False
                        Me.chk買上履歴集計.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.chk買上履歴集計.Visible = True
                                ' The checkbox caption comes from the trimmed item name.
                                Me.chk買上履歴集計.Text = .mstrName.Trim
                                Me.chk買上履歴集計.Top = .mintLine
                                Me.chk買上履歴集計.Left = .mintPos1
                                Me.chk買上履歴集計.TabIndex = .mintIndex
                                Me.chk買上履歴集計.TabStop = .mintTabStop
                                ' Slot 32 is set only on the passing path.
                                gobjKmf.mbln有効(32) = True
                                Me.chk買上履歴集計.Enabled = True
                            End If
                        End If
                    End With

                ' Mail-send checkbox; slot 34. It follows the same single-control pattern as the
                ' purchase-total checkbox.
                Case FormDefineXml.C_XmlDataMain.メール送付
                    With item
                        Me.chkメール送付.Visible = False
                        Me.chkメール送付.Enabled = False
                        gobjKmf.mbln有効(34) = False
                        Me.chkメール送付.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.chkメール送付.Visible = True
                                ' The caption is the trimmed item name.
                                Me.chkメール送付.Text = .mstrName.Trim
                                Me.chkメール送付.Top = .mintLine
                                Me.chkメール送付.Left = .mintPos1
                                Me.chkメール送付.TabIndex = .mintIndex
                                Me.chkメール送付.TabStop = .mintTabStop
                                ' Slot 34 is set only on the passing path.
                                gobjKmf.mbln有効(34) = True
                                Me.chkメール送付.Enabled = True
                            End If
                        End If
                    End With

                ' Customer-class field; slot 63.
                Case FormDefineXml.C_XmlDataMain.顧客区分
                    With item
                        Me.lblKFLG.Visible = False
                        Me.txtKFLG.Visible = False
                        Me.txtKFLG.Enabled = False
                        gobjKmf.mbln有効(63) = False
                        Me.txtKFLG.Tag = item
                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblKFLG.Visible = True
                                Me.txtKFLG.Visible = True
                                Me.lblKFLG.Text = .mstrName.Trim
                                Me.lblKFLG.Top = .mintLine
                                Me.txtKFLG.Top = .mintLine
                                Me.lblKFLG.Left = .mintPos1
                                Me.txtKFLG.Left = .mintPos2
                                Me.txtKFLG.TabIndex = .mintIndex
                                Me.txtKFLG.TabStop = .mintTabStop
                                ' Slot 63 is set only on the passing path.
                                gobjKmf.mbln有効(63) = True
                                Me.txtKFLG.Enabled = True
                            End If
                        End If
                    End With

                ' Sales-discount-rate field; slot 64.
                Case FormDefineXml.C_XmlDataMain.売上値引率
                    With item
                        Me.lblNBRITU.Visible = False
                        Me.txtNBRITU.Visible = False
                        Me.txtNBRITU.Enabled = False
                        gobjKmf.mbln有効(64) = False
                        Me.txtNBRITU.Tag = item

                        If (.mintLevel > 0) Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                Me.lblNBRITU.Visible = True
                                Me.txtNBRITU.Visible = True
                                Me.lblNBRITU.Text = .mstrName.Trim
                                Me.lblNBRITU.Top = .mintLine
                                Me.txtNBRITU.Top = .mintLine
                                Me.lblNBRITU.Left = .mintPos1
                                Me.txtNBRITU.Left = .mintPos2
                                Me.txtNBRITU.TabIndex = .mintIndex
                                Me.txtNBRITU.TabStop = .mintTabStop
                                ' Slot 64 is set only on the passing path.
                                gobjKmf.mbln有効(64) = True
                                Me.txtNBRITU.Enabled = True
                            End If
                        End If

                    End With

            End Select
        Next
        ' This line overrides whatever the history case decided. The textbox ends up enabled even
        ' when it is hidden, failed the level check or had no item in the list. Slot 2 of
        ' gobjKmf.mbln有効 is not touched here and keeps the value the case gave it.
        Me.txt履歴コード.Enabled = True    ' 履歴コードのみは一番最後にEnable設定しないとTABINDEXエラー発生するので強制設定
        ' This overrides the mintTabStop value from the definition, so the Tab key never lands on
        ' the history-code textbox.
        Me.txt履歴コード.TabStop = False     ' TabStopも上記の理由で忘れずに！
        ' Any value other than 1 leaves the forced Enabled in place. When the value is 1, the box
        ' stays disabled even if its definition item passed the level check.
        If gintKmfCdInputKubn = 1 Then     ' 履歴コードは従来どおり入力不可
            Me.txt履歴コード.Enabled = False
        End If

    End Sub


#End Region


End Class
