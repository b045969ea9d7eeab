' Lets a user view and edit one customer master record as a set of text boxes and check boxes on a
' tab page. Assigning a record through udtKMF stores it and refreshes the display, while
' SetGobjKmf copies the edited values back into the first entry of the global gobjKmf record. The
' constructor attaches shared focus and key handlers to the page's direct child controls. Two
' methods open modal dialogs seeded from the current box values: a postal code lookup that writes
' address lines back, and a DM maintenance form.
Imports Oracle.DataAccess.Client
Imports clsCommDB.clsCommDB
Imports H1001AFT.ModH1001AFT_Main

Partial Public Class TabPageMain
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each box holds one customer field as text; numeric fields are read through Val, so "12abc"
    ''' gives 12 and non-numeric or empty text gives 0 instead of raising an error.
    ''' </summary>
    Private WithEvents txt加入店 As NnsTextBox.NnsTextBox
    Private WithEvents txt住所２ As NnsTextBox.NnsTextBox
    Private WithEvents txt住所１ As NnsTextBox.NnsTextBox
    Private WithEvents txt郵便番号 As NnsTextBox.NnsTextBox
    Private WithEvents txt携帯番号 As NnsTextBox.NnsTextBox
    Private WithEvents txt電話番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtカナ名 As NnsTextBox.NnsTextBox
    Private WithEvents txt顧客名 As NnsTextBox.NnsTextBox
    Private WithEvents txt履歴コード As NnsTextBox.NnsTextBox
    Private WithEvents txtDM As NnsTextBox.NnsTextBox
    Private WithEvents txt備考 As NnsTextBox.NnsTextBox
    Private WithEvents txt性別 As NnsTextBox.NnsTextBox
    Private WithEvents txt生年月日 As NnsTextBox.NnsTextBox
    Private WithEvents txt住所３ As NnsTextBox.NnsTextBox
    Private WithEvents txt入会日 As NnsTextBox.NnsTextBox
    Private WithEvents txt職業 As NnsTextBox.NnsTextBox
    Private WithEvents txtランク As NnsTextBox.NnsTextBox
    Private WithEvents txt地区 As NnsTextBox.NnsTextBox
    Private WithEvents txt結婚 As NnsTextBox.NnsTextBox
    Private WithEvents txtFAX番号 As NnsTextBox.NnsTextBox
    Private WithEvents txtメールアドレス１ As NnsTextBox.NnsTextBox
    Private WithEvents txtメールアドレス As NnsTextBox.NnsTextBox
    Private WithEvents txt担当者 As NnsTextBox.NnsTextBox
    Private WithEvents txtKFLG As NnsTextBox.NnsTextBox
    Private WithEvents txtNBRITU As NnsTextBox.NnsTextBox

    '****************************************************************
    '　機能　：各タブ毎に必要なデータを　取る
    '　引数　：
    '　戻り値：
    '****************************************************************
    Public Property udtKMF() As clsKMF.mclsKMF.Data
        Get
            Return _udtKMF
        End Get
        Set(ByVal Value As clsKMF.mclsKMF.Data)
            ' The value is stored before SetDisplay is called, and SetDisplay runs on every
            ' assignment, even when the same record is assigned again.
            _udtKMF = Value
            SetDisplay()
        End Set
    End Property

    Public ReadOnly Property Txt履歴コードText As Long
        Get
            ' Leading zeros are dropped, so "00123" returns 123, and an empty box returns 0.
            Return Val(txt履歴コード.Text)
        End Get
    End Property

    Public Property Txt顧客名Text As String
        Set(ByVal Value As String)
            txt顧客名.Text = Value
        End Set
        Get
            ' Only the getter trims, so a value set as " A " reads back as "A".
            Return txt顧客名.Text.Trim
        End Get
    End Property

    Public Sub New()
        ExistEnabledControl = True
        InitializeComponent()

        Dim ctl As System.Windows.Forms.Control
        ' Only direct children of the control are visited, so controls nested inside containers
        ' get none of these handlers or tab settings.
        For Each ctl In Me.Controls
            ' TabIndex 9999 with TabStop off stops the Tab key from moving focus between these
            ' controls on its own.
            ctl.TabIndex = 9999
            ctl.TabStop = False
            ' This is an exact type match, so subclasses of NnsTextBox are skipped. Leave and
            ' LostFocus share one handler, so it can run twice for a single focus change.
            If GetType(NnsTextBox.NnsTextBox) Is ctl.GetType() Then
                AddHandler ctl.Leave, AddressOf subTextBox_Leave
                AddHandler ctl.LostFocus, AddressOf subTextBox_Leave
            End If
            AddHandler ctl.Enter, AddressOf subOnEnter
            AddHandler ctl.PreviewKeyDown, AddressOf MePreviewKeyDown
        Next
    End Sub

    '************************************************************************************************
    '　機能：メイン用郵便番号データ取得
    '　引数：なし
    '　戻値：なし
    '
    '************************************************************************************************
    Public Sub Sub郵便番号新規()
        With gobjFrm郵便
            .intMODE = 1
            ' Hyphens are removed before the code is passed, so "123-4567" becomes "1234567".
            .intZip_CD = Replace(txt郵便番号.Text, "-", "")
            .strZip_Name_1 = txt住所１.Text
            .strZip_Name_2 = txt住所２.Text
            .ShowDialog()
            ' After the modal dialog closes, both address lines are copied back from the dialog.
            ' If it leaves them unchanged, the boxes keep their earlier text.
            txt住所１.Text = .strZip_Name_1
            txt住所２.Text = .strZip_Name_2
        End With
    End Sub


    '****************************************************************
    '　機能：顧客・店舗共通DMメンテナンス表示
    '　引数：
    '　戻値：なし
    '****************************************************************
    Public Sub Sub顧客店舗DMメンテナンス(ByVal kyaku As Long)
        Dim objMt As New H1010MT.mFrmH1010MT
        With objMt
            .PCommDB = gobjCommDB
            .PintMode = 1
            .PintKAISYA = gintIni会社
            .PlngKYAKU = kyaku
            .PstrZIPCD = txt郵便番号.Text
            .PstrNM = txt顧客名.Text
            ' The three address lines are trimmed and joined with no separator between them.
            .PstrADDR = txt住所１.Text.Trim & txt住所２.Text.Trim & txt住所３.Text.Trim
            .PstrTEL = txt電話番号.Text
            .PstrKEITAI = txt携帯番号.Text
            .PintTENPO = txt加入店.Text
            .PlngTANTO = txt担当者.Text

            .ShowDialog()
            ' ShowDialog does not dispose the form, so it is disposed here once the dialog closes.
            .Dispose()
        End With
    End Sub

    Public Sub SetGobjKmf()
        ' Writes into index 0, so mudtKMF must already hold at least one entry before this is
        ' called.
        With gobjKmf.mudtKMF(0)
            .mlngCD = Val(txt履歴コード.Text)                                    '履歴コード
            .mstrNM = txt顧客名.Text.Trim                                        '顧客名
            ' The kana name is trimmed first and then passed to Fncバイトカット with a limit of 20.
            .mstrKANA = Fncバイトカット(txtカナ名.Text.Trim, 20)                  'カナ名
            .mstrTEL = txt電話番号.Text.Trim                                     '電話番号
            .mstrKEITAI = txt携帯番号.Text.Trim                                  '携帯番号
            .mstrFAX = txtFAX番号.Text.Trim                                      'FAX番号
            .mstrMAIL = txtメールアドレス.Text.Trim                              'メールアドレス
            .mstrMAIL1 = txtメールアドレス１.Text.Trim                           'メールアドレス
            .mstrZIPCD = txt郵便番号.Text.Trim                                   '郵便番号
            .mstrADDR1 = txt住所１.Text.Trim                                     '住所１
            .mstrADDR2 = txt住所２.Text.Trim                                     '住所２
            .mstrADDR3 = txt住所３.Text.Trim                                     '住所３
            .mintTENPO = Val(txt加入店.Text)                                     '加入店
            .mintTANTO = Val(txt担当者.Text)                                     '担当者
            ' Slashes are removed before assignment, so "1/2/3" becomes "123".
            .mintNYUKAI = Replace(txt入会日.Text.Trim, "/", "")                  '入会
            .mintSEX = Val(txt性別.Text)                                         '性別
            .mintMARR = Val(txt結婚.Text)                                        '結婚
            .mintTYMD = Replace(txt生年月日.Text.Trim, "/", "")                  '生年月日
            .mintSYKGYO = Val(txt職業.Text)                                      '職業
            .mintCHIKU = txt地区.Text.Trim                                       '地区
            .mintRANK = txtランク.Text.Trim                                      'ランク
            ' The check box state is stored as a 1 or 0 flag.
            If chk買上履歴集計.Checked = True Then                               '買上集計
                .mintMEIFLG = 1
            Else
                .mintMEIFLG = 0
            End If
            .mintDMFLG = Val(txtDM.Text)                                         'DM送付
            If chkメール送付.Checked = True Then                                 'メール送付可不可
                .mintMAILFLG = 1
            Else
                .mintMAILFLG = 0
            End If
            .mstrMEMO = txt備考.Text.Trim                                        '備考
            ' An empty or non-numeric box stores 0 for both of these values.
            .mintKFLG = Val(txtKFLG.Text)
            .mintNBRITU = Val(txtNBRITU.Text)

        End With
    End Sub

End Class
