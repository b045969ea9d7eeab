Imports System.Xml.Serialization
Imports System.IO
Imports System.Text

''' <summary>
''' Holds the parsed screen definition for a customer maintenance screen. The constructor finds an
''' XML file and deserializes it. If the file is absent, it builds defaults in code and saves them
''' first. Each comma-separated definition string is then split into a 項目 object, exposed through
''' read-only properties and five lists.
''' </summary>
Public Class FormDefineXml

    ''' <summary>
    ''' Relative path appended directly to a base directory string in subXml_画面定義_Read; it already
    ''' begins with a backslash, so no separator is added between the two parts.
    ''' </summary>
    Private str画面定義_File As String = "\INI\H1001AFT_顧客マスタメンテ.xml"
    Private strXml画面定義_File As String
    ''' <summary>
    ''' The same Shift_JIS encoding is used for reading and for writing, so a file produced by the
    ''' default branch reads back with identical text on the next run.
    ''' </summary>
    Dim Shift_JIS As Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
    ''' <summary>
    ''' One XmlSerializer for XmlData serves both Deserialize and Serialize. XmlSerializer maps each
    ''' public field to a child element named after the field, so renaming any Xm… field changes the
    ''' element name expected in existing files. An element absent from the file comes back as
    ''' Nothing.
    ''' </summary>
    Dim serializer As XmlSerializer = New XmlSerializer(GetType(XmlData))

    ''' <summary>
    ''' Column delimiter for every definition string; after splitting, each row must give at least
    ''' 14 pieces because FncSetData reads indexes 0 to 13.
    ''' </summary>
    Private Const separator As Char = ","c
    ''' <summary>
    ''' Supplied by the caller. It provides the system type flag and system directory used to locate
    ''' the file, and the message lookup shown when reading fails.
    ''' </summary>
    Dim objCommDB As clsCommDB.mclsCommDB

    ''' <summary>
    ''' Tags the five single items outside the tab sections; values count from 0 in declaration
    ''' order (会社 = 0 … 削除日 = 4).
    ''' </summary>
    Public Enum C_XmlData
        会社 = 0
        顧客
        登録日
        最終買上日
        削除日
        ''' <summary>
        ''' Default of 項目.mXmlData, so items built for any other section keep this value and can be
        ''' told apart from the five top-level items.
        ''' </summary>
        NotData = 9999
    End Enum

    ''' <summary>
    ''' These backing fields stay Nothing until subXml_to_項目Data reaches their assignment, so a read
    ''' that fails early in the constructor leaves them unset.
    ''' </summary>
    Private _dt会社 As 項目
    Private _dt顧客 As 項目
    Private _dt登録日 As 項目
    Private _dt最終買上日 As 項目
    Private _dt削除日 As 項目

    '画面項目に対応するオブジェクト
    Public Property dt会社 As 項目
        Get
            Return _dt会社
        End Get
        Private Set(value As 項目)
            _dt会社 = value
        End Set
    End Property
    '画面項目に対応するオブジェクト
    Public Property dt顧客 As 項目
        Get
            Return _dt顧客
        End Get
        Private Set(value As 項目)
            _dt顧客 = value
        End Set
    End Property
    '画面項目に対応するオブジェクト
    Public Property dt登録日 As 項目
        Get
            Return _dt登録日
        End Get
        Private Set(value As 項目)
            _dt登録日 = value
        End Set
    End Property
    '画面項目に対応するオブジェクト
    Public Property dt最終買上日 As 項目
        Get
            Return _dt最終買上日
        End Get
        Private Set(value As 項目)
            _dt最終買上日 = value
        End Set
    End Property
    '画面項目に対応するオブジェクト
    Public Property dt削除日 As 項目
        Get
            Return _dt削除日
        End Get
        Private Set(value As 項目)
            _dt削除日 = value
        End Set
    End Property

    ''' <summary>
    ''' Tags the メイン section items, 履歴 = 0 through 売上値引率 = 26. A list position equals the enum value
    ''' only while every earlier item was added. 顧客区分 and 売上値引率 are optional, so when 顧客区分 is
    ''' skipped, 売上値引率 (value 26) lands at index 25.
    ''' </summary>
    Public Enum C_XmlDataMain
        履歴 = 0
        顧客名
        カナ
        電話番号
        携帯番号
        FAX番号
        郵便番号
        住所1
        住所2
        住所3
        メール
        メール1
        備考
        加入店
        担当者
        入会日
        生年月日
        性別
        結婚
        職業
        地区
        ランク
        DM送付
        買上集計
        メール送付
        顧客区分
        売上値引率
        ''' <summary>
        ''' Default for 項目.mXmlDataMain, left on every item that belongs to another section.
        ''' </summary>
        NotData = 9999
    End Enum
    ''' <summary>
    ''' Filled in enum order by subXml_to_項目Data; after a full read it holds 25, 26 or 27 items
    ''' depending on which optional メイン rows are present.
    ''' </summary>
    Private _udtDataMain As List(Of 項目)
    Public Property udtDataMain As List(Of 項目)
        Get
            Return _udtDataMain
        End Get
        Private Set(value As List(Of 項目))
            _udtDataMain = value
        End Set
    End Property

    ''' <summary>
    ''' Tags the 情報 items. All 24 are added unconditionally in declaration order, so after a full
    ''' read udtDataInfo(i).mXmlDataInfo equals i for i = 0 to 23.
    ''' </summary>
    Public Enum C_XmlDataInfo
        顧客名 = 0
        自由1
        自由2
        自由3
        自由4
        自由5
        自由6
        自由7
        保有1
        保有2
        保有3
        保有4
        保有5
        保有6
        保有7
        保有8
        保有9
        保有10
        保有11
        保有12
        保有13
        保有14
        保有15
        保有16
        NotData = 9999
    End Enum
    ''' <summary>
    ''' Like the other lists, this one is only appended to and never cleared; it stays correct
    ''' because the constructor calls subXml_to_項目Data once.
    ''' </summary>
    Private _udtDataInfo As List(Of 項目)
    Public Property udtDataInfo As List(Of 項目)
        Get
            Return _udtDataInfo
        End Get
        Private Set(value As List(Of 項目))
            _udtDataInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Same scheme for the 売掛・ポイント section: 21 items with values 0 to 20, all added
    ''' unconditionally, so list index and enum value match.
    ''' </summary>
    Public Enum C_XmlDataUrikakePoint
        顧客名 = 0
        売掛
        売掛親コード
        限度額
        締日1
        サイト1
        締日2
        サイト2
        締日3
        サイト3
        締日4
        サイト4
        売掛残高
        最終ポイント
        最終ポイント日
        最終ポイント時
        ポイントランク
        売価区分
        親番号
        得意先
        紹介者
        NotData = 9999
    End Enum
    Private _udtDataUrikakePoint As List(Of 項目)
    Public Property udtDataUrikakePoint As List(Of 項目)
        Get
            Return _udtDataUrikakePoint
        End Get
        Private Set(value As List(Of 項目))
            _udtDataUrikakePoint = value
        End Set
    End Property


    ''' <summary>
    ''' 顧客名 plus eight groups of 続柄, 家族名, 誕生日 and 備考, 33 items in all. Group n starts at value 4n −
    ''' 3, e.g. 続柄3 = 4 × 3 − 3 = 9 and 備考3 = 12.
    ''' </summary>
    Public Enum C_XmlDataFamily
        顧客名 = 0
        続柄1
        家族名1
        誕生日1
        備考1
        続柄2
        家族名2
        誕生日2
        備考2
        続柄3
        家族名3
        誕生日3
        備考3
        続柄4
        家族名4
        誕生日4
        備考4
        続柄5
        家族名5
        誕生日5
        備考5
        続柄6
        家族名6
        誕生日6
        備考6
        続柄7
        家族名7
        誕生日7
        備考7
        続柄8
        家族名8
        誕生日8
        備考8
        NotData = 9999
    End Enum
    Private _udtDataFamily As List(Of 項目)
    Public Property udtDataFamily As List(Of 項目)
        Get
            Return _udtDataFamily
        End Get
        Private Set(value As List(Of 項目))
            _udtDataFamily = value
        End Set
    End Property

    ''' <summary>
    ''' Three items, 0 to 2, added unconditionally in this order.
    ''' </summary>
    Public Enum C_XmlDataOthers
        顧客名 = 0
        メモ2
        キャンペーン
        NotData = 9999
    End Enum
    Private _udtDataOthers As List(Of 項目)
    Public Property udtDataOthers As List(Of 項目)
        Get
            Return _udtDataOthers
        End Get
        Private Set(value As List(Of 項目))
            _udtDataOthers = value
        End Set
    End Property

    ''' <summary>
    ''' One parsed definition row. Split pieces 0 to 13 land in mstrName through mstrMemo2 in
    ''' declaration order. Of the six tag fields, the building FncSetData overload sets exactly one;
    ''' the other five stay NotData.
    ''' </summary>
    Public Class 項目
        ''' <summary>
        ''' Piece 0, trimmed of its alignment spaces, e.g. "顧客番号*:" for the 顧客 row.
        ''' </summary>
        Public mstrName As String

        ''' <summary>
        ''' Piece 1. Pieces 1 to 10 are numeric text with leading zeros converted to Integer, so
        ''' "0009" becomes 9; every default row has 9 here.
        ''' </summary>
        Public mintLevel As Integer

        ''' <summary>
        ''' Piece 2. Values repeat across default rows: every family row uses 7, and 自由6, 自由7 and
        ''' all 保有 rows use 38. This value alone therefore does not pick out a single item.
        ''' </summary>
        Public mintTag As Integer

        ''' <summary>
        ''' Piece 3; e.g. 28 for the 顧客 row.
        ''' </summary>
        Public mintLine As Integer

        ''' <summary>
        ''' Pieces 4 to 7 fill mintPos1 to mintPos4 in order; the 顧客 row gives 12, 178, 320 and 0.
        ''' </summary>
        Public mintPos1 As Integer

        Public mintPos2 As Integer

        Public mintPos3 As Integer

        Public mintPos4 As Integer

        ''' <summary>
        ''' Piece 8. In the defaults it counts from 0 within each section, but not always in list
        ''' order: in メイン, 顧客区分 has 23 and 買上集計 has 25.
        ''' </summary>
        Public mintIndex As Integer

        ''' <summary>
        ''' Piece 9; 0 or 1 in every default row.
        ''' </summary>
        Public mintTabStop As Integer

        ''' <summary>
        ''' Piece 10; e.g. 221 for the 顧客 row, 0 for most rows.
        ''' </summary>
        Public mintHome As Integer

        ''' <summary>
        ''' Piece 11, kept as trimmed text so "000000" or "000001" keeps its leading zeros; an
        ''' all-blank cell becomes "".
        ''' </summary>
        Public mstrNewSet As String

        ''' <summary>
        ''' Piece 12, the trimmed prompt text; rows with a blank cell here get "".
        ''' </summary>
        Public mstrMemo1 As String

        ''' <summary>
        ''' Piece 13, which is blanks in every default row and so trims to "". The empty piece after
        ''' each row's trailing comma is never read.
        ''' </summary>
        Public mstrMemo2 As String

        ''' <summary>
        ''' These six tag fields start at NotData; FncSetData(strData, x) overwrites only the one
        ''' whose type matches x.
        ''' </summary>
        Public mXmlData As C_XmlData = C_XmlData.NotData

        Public mXmlDataMain As C_XmlDataMain = C_XmlDataMain.NotData

        Public mXmlDataInfo As C_XmlDataInfo = C_XmlDataInfo.NotData

        Public mXmlDataUrikakePoint As C_XmlDataUrikakePoint = C_XmlDataUrikakePoint.NotData

        Public mXmlDataFamily As C_XmlDataFamily = C_XmlDataFamily.NotData

        Public mXmlDataOthers As C_XmlDataOthers = C_XmlDataOthers.NotData

    End Class

    ''' <summary>
    ''' Root object of the XML file. The five string fields each hold one row, and the five nested
    ''' objects hold the tab sections. A section element missing from the file deserializes as
    ''' Nothing, and subXml_to_項目Data then throws when it opens that section.
    ''' </summary>
    Public Class XmlData
        ''' <summary>
        ''' Header of column labels; it is stored in the file by the default branch but never read
        ''' by subXml_to_項目Data.
        ''' </summary>
        Public Xml As String
        Public Xml会社 As String
        Public Xml顧客 As String
        Public Xml登録日 As String
        Public Xml最終買上日 As String
        Public Xml削除日 As String
        ''' <summary>
        ''' Each section object is serialized as a nested element containing its own string fields.
        ''' </summary>
        Public Xmlメイン As XmlDataMain
        Public Xml情報 As XmlDataInfo
        Public Xml売掛ポイント As XmlDataUrikakePoint
        Public Xml家族 As XmlDataFamily
        Public Xmlその他 As XmlDataOthers
    End Class

    ''' <summary>
    ''' One string per C_XmlDataMain member except NotData. The pairing with enum members is written
    ''' by hand in subXml_to_項目Data. Adding an item needs a field here, an enum member, a default in
    ''' subXML_NoFile and an Add call, all at the same relative position.
    ''' </summary>
    Public Class XmlDataMain
        Public Xml履歴 As String
        Public Xml顧客名 As String
        Public Xmlカナ As String
        Public Xml電話番号 As String
        Public Xml携帯番号 As String
        Public XmlFAX番号 As String
        Public Xml郵便番号 As String
        Public Xml住所1 As String
        Public Xml住所2 As String
        Public Xml住所3 As String
        Public Xmlメール As String
        Public Xmlメール1 As String
        Public Xml備考 As String
        Public Xml加入店 As String
        Public Xml担当者 As String
        Public Xml入会日 As String
        Public Xml生年月日 As String
        Public Xml性別 As String
        Public Xml結婚 As String
        Public Xml職業 As String
        Public Xml地区 As String
        Public Xmlランク As String
        Public XmlDM送付 As String
        Public Xml買上集計 As String
        Public Xmlメール送付 As String
        Public Xml顧客区分 As String
        Public Xml売上値引率 As String
    End Class

    ''' <summary>
    ''' One string per C_XmlDataInfo member except NotData, in the same order.
    ''' </summary>
    Public Class XmlDataInfo
        Public Xml顧客名 As String
        Public Xml自由1 As String
        Public Xml自由2 As String
        Public Xml自由3 As String
        Public Xml自由4 As String
        Public Xml自由5 As String
        Public Xml自由6 As String
        Public Xml自由7 As String
        Public Xml保有1 As String
        Public Xml保有2 As String
        Public Xml保有3 As String
        Public Xml保有4 As String
        Public Xml保有5 As String
        Public Xml保有6 As String
        Public Xml保有7 As String
        Public Xml保有8 As String
        Public Xml保有9 As String
        Public Xml保有10 As String
        Public Xml保有11 As String
        Public Xml保有12 As String
        Public Xml保有13 As String
        Public Xml保有14 As String
        Public Xml保有15 As String
        Public Xml保有16 As String
    End Class

    ''' <summary>
    ''' One string per C_XmlDataUrikakePoint member except NotData, in the same order.
    ''' </summary>
    Public Class XmlDataUrikakePoint
        Public Xml顧客名 As String
        Public Xml売掛 As String
        Public Xml売掛親コード As String
        Public Xml限度額 As String
        Public Xml締日1 As String
        Public Xmlサイト1 As String
        Public Xml締日2 As String
        Public Xmlサイト2 As String
        Public Xml締日3 As String
        Public Xmlサイト3 As String
        Public Xml締日4 As String
        Public Xmlサイト4 As String
        Public Xml売掛残高 As String
        Public Xml最終ポイント As String
        Public Xml最終ポイント日 As String
        Public Xml最終ポイント時 As String
        Public Xmlポイントランク As String
        Public Xml売価区分 As String
        Public Xml親番号 As String
        Public Xml得意先 As String
        Public Xml紹介者 As String
    End Class

    ''' <summary>
    ''' One string per C_XmlDataFamily member except NotData, in the same order.
    ''' </summary>
    Public Class XmlDataFamily
        Public Xml顧客名 As String
        Public Xml続柄1 As String
        Public Xml家族名1 As String
        Public Xml誕生日1 As String
        Public Xml備考1 As String
        Public Xml続柄2 As String
        Public Xml家族名2 As String
        Public Xml誕生日2 As String
        Public Xml備考2 As String
        Public Xml続柄3 As String
        Public Xml家族名3 As String
        Public Xml誕生日3 As String
        Public Xml備考3 As String
        Public Xml続柄4 As String
        Public Xml家族名4 As String
        Public Xml誕生日4 As String
        Public Xml備考4 As String
        Public Xml続柄5 As String
        Public Xml家族名5 As String
        Public Xml誕生日5 As String
        Public Xml備考5 As String
        Public Xml続柄6 As String
        Public Xml家族名6 As String
        Public Xml誕生日6 As String
        Public Xml備考6 As String
        Public Xml続柄7 As String
        Public Xml家族名7 As String
        Public Xml誕生日7 As String
        Public Xml備考7 As String
        Public Xml続柄8 As String
        Public Xml家族名8 As String
        Public Xml誕生日8 As String
        Public Xml備考8 As String
    End Class

    ''' <summary>
    ''' One string per C_XmlDataOthers member except NotData, in the same order.
    ''' </summary>
    Public Class XmlDataOthers
        Public Xml顧客名 As String
        Public Xmlメモ2 As String
        Public Xmlキャンペーン As String
    End Class

    ''' <summary>
    ''' The helper is stored first because subXml_画面定義_Read reads it to find the file. Constructing
    ''' this object performs file I/O and, when no file exists, writes one.
    ''' </summary>
    Public Sub New(ByRef _objCommDB As clsCommDB.mclsCommDB)
        objCommDB = _objCommDB
        ' The lists must exist before the read, because subXml_to_項目Data only appends to them.
        udtDataMain = New List(Of 項目)
        udtDataInfo = New List(Of 項目)
        udtDataUrikakePoint = New List(Of 項目)
        udtDataFamily = New List(Of 項目)
        udtDataOthers = New List(Of 項目)
        ' Runs last, after objCommDB and all five lists are set.
        subXml_画面定義_Read()
    End Sub
    ''' <summary>
    ''' Each definition string goes through Split on the separator and then FncSetData, whose
    ''' overload is chosen by the enum type of the second argument. The method throws on any row
    ''' with fewer than 14 pieces, non-numeric text in pieces 1 to 10, or a Nothing section. Items
    ''' built before the failing row stay in place.
    ''' </summary>
    Private Sub subXml_to_項目Data(ByRef xml画面定義 As XmlData)
        With xml画面定義
            ' A top-level element missing from the file arrives as Nothing. Split then returns one
            ' empty piece, and FncSetData fails when it reads index 1.
            dt会社 = FncSetData(Split(.Xml会社, separator), C_XmlData.会社)
            dt顧客 = FncSetData(Split(.Xml顧客, separator), C_XmlData.顧客)
            dt登録日 = FncSetData(Split(.Xml登録日, separator), C_XmlData.登録日)
            dt最終買上日 = FncSetData(Split(.Xml最終買上日, separator), C_XmlData.最終買上日)
            dt削除日 = FncSetData(Split(.Xml削除日, separator), C_XmlData.削除日)

            ' Nested With: inside this block a leading dot refers to the XmlDataMain object, not
            ' the root.
            With .Xmlメイン
                ' Added in C_XmlDataMain order, so list index equals enum value for the first 25
                ' items (履歴 = 0 … メール送付 = 24).
                udtDataMain.Add(FncSetData(Split(.Xml履歴, separator), C_XmlDataMain.履歴))
                udtDataMain.Add(FncSetData(Split(.Xml顧客名, separator), C_XmlDataMain.顧客名))
                udtDataMain.Add(FncSetData(Split(.Xmlカナ, separator), C_XmlDataMain.カナ))
                udtDataMain.Add(FncSetData(Split(.Xml電話番号, separator), C_XmlDataMain.電話番号))
                udtDataMain.Add(FncSetData(Split(.Xml携帯番号, separator), C_XmlDataMain.携帯番号))
                udtDataMain.Add(FncSetData(Split(.XmlFAX番号, separator), C_XmlDataMain.FAX番号))
                udtDataMain.Add(FncSetData(Split(.Xml郵便番号, separator), C_XmlDataMain.郵便番号))
                udtDataMain.Add(FncSetData(Split(.Xml住所1, separator), C_XmlDataMain.住所1))
                udtDataMain.Add(FncSetData(Split(.Xml住所2, separator), C_XmlDataMain.住所2))
                udtDataMain.Add(FncSetData(Split(.Xml住所3, separator), C_XmlDataMain.住所3))
                udtDataMain.Add(FncSetData(Split(.Xmlメール, separator), C_XmlDataMain.メール))
                udtDataMain.Add(FncSetData(Split(.Xmlメール1, separator), C_XmlDataMain.メール1))
                udtDataMain.Add(FncSetData(Split(.Xml備考, separator), C_XmlDataMain.備考))
                udtDataMain.Add(FncSetData(Split(.Xml加入店, separator), C_XmlDataMain.加入店))
                udtDataMain.Add(FncSetData(Split(.Xml担当者, separator), C_XmlDataMain.担当者))
                udtDataMain.Add(FncSetData(Split(.Xml入会日, separator), C_XmlDataMain.入会日))
                udtDataMain.Add(FncSetData(Split(.Xml生年月日, separator), C_XmlDataMain.生年月日))
                udtDataMain.Add(FncSetData(Split(.Xml性別, separator), C_XmlDataMain.性別))
                udtDataMain.Add(FncSetData(Split(.Xml結婚, separator), C_XmlDataMain.結婚))
                udtDataMain.Add(FncSetData(Split(.Xml職業, separator), C_XmlDataMain.職業))
                udtDataMain.Add(FncSetData(Split(.Xml地区, separator), C_XmlDataMain.地区))
                udtDataMain.Add(FncSetData(Split(.Xmlランク, separator), C_XmlDataMain.ランク))
                udtDataMain.Add(FncSetData(Split(.XmlDM送付, separator), C_XmlDataMain.DM送付))
                udtDataMain.Add(FncSetData(Split(.Xml買上集計, separator), C_XmlDataMain.買上集計))
                udtDataMain.Add(FncSetData(Split(.Xmlメール送付, separator), C_XmlDataMain.メール送付))
                ' In VB, a String compared with = Nothing is also True for "". An absent element
                ' and an empty one therefore both skip the item, which lets files written without
                ' these two rows still load.
                If .Xml顧客区分 = Nothing Then
                Else
                    udtDataMain.Add(FncSetData(Split(.Xml顧客区分, separator), C_XmlDataMain.顧客区分))
                End If
                ' Checked independently of 顧客区分: with only this row present the list has 26 items,
                ' and 売上値引率 sits at index 25.
                If .Xml売上値引率 = Nothing Then
                Else
                    udtDataMain.Add(FncSetData(Split(.Xml売上値引率, separator), C_XmlDataMain.売上値引率))
                End If
            End With

            ' All 24 情報 rows are required; none has the Nothing check used for the two optional
            ' メイン rows.
            With .Xml情報
                udtDataInfo.Add(FncSetData(Split(.Xml顧客名, separator), C_XmlDataInfo.顧客名))
                udtDataInfo.Add(FncSetData(Split(.Xml自由1, separator), C_XmlDataInfo.自由1))
                udtDataInfo.Add(FncSetData(Split(.Xml自由2, separator), C_XmlDataInfo.自由2))
                udtDataInfo.Add(FncSetData(Split(.Xml自由3, separator), C_XmlDataInfo.自由3))
                udtDataInfo.Add(FncSetData(Split(.Xml自由4, separator), C_XmlDataInfo.自由4))
                udtDataInfo.Add(FncSetData(Split(.Xml自由5, separator), C_XmlDataInfo.自由5))
                udtDataInfo.Add(FncSetData(Split(.Xml自由6, separator), C_XmlDataInfo.自由6))
                udtDataInfo.Add(FncSetData(Split(.Xml自由7, separator), C_XmlDataInfo.自由7))

                udtDataInfo.Add(FncSetData(Split(.Xml保有1, separator), C_XmlDataInfo.保有1))
                udtDataInfo.Add(FncSetData(Split(.Xml保有2, separator), C_XmlDataInfo.保有2))
                udtDataInfo.Add(FncSetData(Split(.Xml保有3, separator), C_XmlDataInfo.保有3))
                udtDataInfo.Add(FncSetData(Split(.Xml保有4, separator), C_XmlDataInfo.保有4))
                udtDataInfo.Add(FncSetData(Split(.Xml保有5, separator), C_XmlDataInfo.保有5))
                udtDataInfo.Add(FncSetData(Split(.Xml保有6, separator), C_XmlDataInfo.保有6))
                udtDataInfo.Add(FncSetData(Split(.Xml保有7, separator), C_XmlDataInfo.保有7))
                udtDataInfo.Add(FncSetData(Split(.Xml保有8, separator), C_XmlDataInfo.保有8))
                udtDataInfo.Add(FncSetData(Split(.Xml保有9, separator), C_XmlDataInfo.保有9))
                udtDataInfo.Add(FncSetData(Split(.Xml保有10, separator), C_XmlDataInfo.保有10))
                udtDataInfo.Add(FncSetData(Split(.Xml保有11, separator), C_XmlDataInfo.保有11))
                udtDataInfo.Add(FncSetData(Split(.Xml保有12, separator), C_XmlDataInfo.保有12))
                udtDataInfo.Add(FncSetData(Split(.Xml保有13, separator), C_XmlDataInfo.保有13))
                udtDataInfo.Add(FncSetData(Split(.Xml保有14, separator), C_XmlDataInfo.保有14))
                udtDataInfo.Add(FncSetData(Split(.Xml保有15, separator), C_XmlDataInfo.保有15))
                udtDataInfo.Add(FncSetData(Split(.Xml保有16, separator), C_XmlDataInfo.保有16))
            End With

            ' All 21 rows are required and added in enum order.
            With .Xml売掛ポイント
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml顧客名, separator), C_XmlDataUrikakePoint.顧客名))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml売掛, separator), C_XmlDataUrikakePoint.売掛))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml売掛親コード, separator), C_XmlDataUrikakePoint.売掛親コード))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml限度額, separator), C_XmlDataUrikakePoint.限度額))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml締日1, separator), C_XmlDataUrikakePoint.締日1))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xmlサイト1, separator), C_XmlDataUrikakePoint.サイト1))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml締日2, separator), C_XmlDataUrikakePoint.締日2))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xmlサイト2, separator), C_XmlDataUrikakePoint.サイト2))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml締日3, separator), C_XmlDataUrikakePoint.締日3))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xmlサイト3, separator), C_XmlDataUrikakePoint.サイト3))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml締日4, separator), C_XmlDataUrikakePoint.締日4))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xmlサイト4, separator), C_XmlDataUrikakePoint.サイト4))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml売掛残高, separator), C_XmlDataUrikakePoint.売掛残高))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml最終ポイント, separator), C_XmlDataUrikakePoint.最終ポイント))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml最終ポイント日, separator), C_XmlDataUrikakePoint.最終ポイント日))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml最終ポイント時, separator), C_XmlDataUrikakePoint.最終ポイント時))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xmlポイントランク, separator), C_XmlDataUrikakePoint.ポイントランク))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml売価区分, separator), C_XmlDataUrikakePoint.売価区分))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml親番号, separator), C_XmlDataUrikakePoint.親番号))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml得意先, separator), C_XmlDataUrikakePoint.得意先))
                udtDataUrikakePoint.Add(FncSetData(Split(.Xml紹介者, separator), C_XmlDataUrikakePoint.紹介者))
            End With

            ' 顧客名 first, then groups of four in the same order as C_XmlDataFamily, so list index
            ' equals enum value.
            With .Xml家族
                udtDataFamily.Add(FncSetData(Split(.Xml顧客名, separator), C_XmlDataFamily.顧客名))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄1, separator), C_XmlDataFamily.続柄1))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名1, separator), C_XmlDataFamily.家族名1))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日1, separator), C_XmlDataFamily.誕生日1))
                udtDataFamily.Add(FncSetData(Split(.Xml備考1, separator), C_XmlDataFamily.備考1))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄2, separator), C_XmlDataFamily.続柄2))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名2, separator), C_XmlDataFamily.家族名2))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日2, separator), C_XmlDataFamily.誕生日2))
                udtDataFamily.Add(FncSetData(Split(.Xml備考2, separator), C_XmlDataFamily.備考2))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄3, separator), C_XmlDataFamily.続柄3))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名3, separator), C_XmlDataFamily.家族名3))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日3, separator), C_XmlDataFamily.誕生日3))
                udtDataFamily.Add(FncSetData(Split(.Xml備考3, separator), C_XmlDataFamily.備考3))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄4, separator), C_XmlDataFamily.続柄4))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名4, separator), C_XmlDataFamily.家族名4))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日4, separator), C_XmlDataFamily.誕生日4))
                udtDataFamily.Add(FncSetData(Split(.Xml備考4, separator), C_XmlDataFamily.備考4))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄5, separator), C_XmlDataFamily.続柄5))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名5, separator), C_XmlDataFamily.家族名5))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日5, separator), C_XmlDataFamily.誕生日5))
                udtDataFamily.Add(FncSetData(Split(.Xml備考5, separator), C_XmlDataFamily.備考5))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄6, separator), C_XmlDataFamily.続柄6))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名6, separator), C_XmlDataFamily.家族名6))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日6, separator), C_XmlDataFamily.誕生日6))
                udtDataFamily.Add(FncSetData(Split(.Xml備考6, separator), C_XmlDataFamily.備考6))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄7, separator), C_XmlDataFamily.続柄7))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名7, separator), C_XmlDataFamily.家族名7))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日7, separator), C_XmlDataFamily.誕生日7))
                udtDataFamily.Add(FncSetData(Split(.Xml備考7, separator), C_XmlDataFamily.備考7))

                udtDataFamily.Add(FncSetData(Split(.Xml続柄8, separator), C_XmlDataFamily.続柄8))
                udtDataFamily.Add(FncSetData(Split(.Xml家族名8, separator), C_XmlDataFamily.家族名8))
                udtDataFamily.Add(FncSetData(Split(.Xml誕生日8, separator), C_XmlDataFamily.誕生日8))
                udtDataFamily.Add(FncSetData(Split(.Xml備考8, separator), C_XmlDataFamily.備考8))
            End With

            ' Three required rows, added in enum order.
            With .Xmlその他
                udtDataOthers.Add(FncSetData(Split(.Xml顧客名, separator), C_XmlDataOthers.顧客名))
                udtDataOthers.Add(FncSetData(Split(.Xmlメモ2, separator), C_XmlDataOthers.メモ2))
                udtDataOthers.Add(FncSetData(Split(.Xmlキャンペーン, separator), C_XmlDataOthers.キャンペーン))
            End With
        End With
    End Sub
    ''' <summary>
    ''' Each of the six tagging overloads builds the item with the untagged FncSetData and then sets
    ''' only its own tag field. Passing an enum from another section binds to that section's
    ''' overload and tags a different field.
    ''' </summary>
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlData) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlData = x
        Return dt
    End Function
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlDataMain) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlDataMain = x
        Return dt
    End Function
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlDataInfo) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlDataInfo = x
        Return dt
    End Function
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlDataUrikakePoint) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlDataUrikakePoint = x
        Return dt
    End Function
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlDataFamily) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlDataFamily = x
        Return dt
    End Function
    Private Function FncSetData(ByVal strData() As String, ByVal x As C_XmlDataOthers) As 項目
        Dim dt As 項目 = FncSetData(strData)
        dt.mXmlDataOthers = x
        Return dt
    End Function
    ''' <summary>
    ''' Reads fixed indexes 0 to 13, so strData needs at least 14 elements or
    ''' IndexOutOfRangeException is raised; further elements are ignored.
    ''' </summary>
    Private Function FncSetData(ByVal strData() As String) As 項目
        Dim dt As New 項目
        With dt
            ' Trim strips the spaces that right-align the labels; e.g. "   顧客番号*:" becomes
            ' "顧客番号*:".
            .mstrName = Trim(strData(0))
            ' Integer fields take the strings through implicit conversion, which parses "0009" as
            ' 9 and throws InvalidCastException on text that is not a number.
            .mintLevel = strData(1)
            .mintTag = strData(2)
            .mintLine = strData(3)
            .mintPos1 = strData(4)
            .mintPos2 = strData(5)
            .mintPos3 = strData(6)
            .mintPos4 = strData(7)
            .mintIndex = strData(8)
            .mintTabStop = strData(9)
            .mintHome = strData(10)
            ' String assignment without conversion, so a piece such as "000000" stays text with
            ' its zeros.
            .mstrNewSet = Trim(strData(11))
            ' e.g. the 性別 row yields "性別を設定してください。  1-女性  2-男性" with its trailing padding removed.
            .mstrMemo1 = Trim(strData(12))
            ' Piece 13 only; a row that ends after piece 13 with no trailing comma still parses.
            .mstrMemo2 = Trim(strData(13))
        End With
        Return dt
    End Function
    ''' <summary>
    ''' Chooses the file path, then either loads the file or creates it from defaults. Both branches
    ''' end in subXml_to_項目Data, so the properties and lists are filled either way unless an
    ''' exception stops the parse.
    ''' </summary>
    Private Sub subXml_画面定義_Read()
        Dim strXml画面定義_File As String
        With objCommDB
            ' System type 1 prefers the copy under objCommDB.mstrSYSTEM_DIR and falls back to
            ' gstrAPL_PATH when that copy is missing. Any other type uses gstrAPL_PATH directly.
            If .gintSYS_TYPE = 1 Then
                strXml画面定義_File = .mstrSYSTEM_DIR & str画面定義_File
                If System.IO.File.Exists(strXml画面定義_File) = False Then
                    ' After this fallback, the Exists test below checks the gstrAPL_PATH copy. If
                    ' it is missing too, the default file is written under gstrAPL_PATH rather
                    ' than the system directory.
                    strXml画面定義_File = gstrAPL_PATH & str画面定義_File
                End If
            Else
                ' Types other than 1 never look under mstrSYSTEM_DIR.
                strXml画面定義_File = gstrAPL_PATH & str画面定義_File
            End If
        End With
        If System.IO.File.Exists(strXml画面定義_File) = True Then
            ' The reader is opened before the Try, so an error opening it leaves the constructor
            ' as an exception rather than producing the message below.
            Dim objSR As StreamReader = New StreamReader(strXml画面定義_File, Shift_JIS)
            Dim xml画面定義 As XmlData
            Try
                ' The result is cast to XmlData; a root element of another type fails inside
                ' Deserialize and is handled by the Catch.
                xml画面定義 = CType(serializer.Deserialize(objSR), XmlData)
                ' Closed before parsing, so the file is released even when subXml_to_項目Data throws
                ' afterwards.
                objSR.Close()
                ' Parsing sits inside the Try, so a malformed row is reported through the same
                ' message as unreadable XML.
                subXml_to_項目Data(xml画面定義)
            Catch ex As Exception
                With objCommDB
                    ' The message text comes from objCommDB.FncGET_MSG(90, 90) and is shown only
                    ' when that call returns True. Either way the constructor then returns
                    ' normally with whatever was built before the failure.
                    If .FncGET_MSG(90, 90) Then MsgBox(.mstrMsg_1)
                End With
                ' Closes the reader when Deserialize failed. When the exception came from parsing,
                ' the reader is already closed, and closing a StreamReader again does not throw.
                objSR.Close()
            End Try
        Else
            ' Reached when no file exists at the chosen path; the full default definition is built
            ' in memory.
            Dim xml画面定義 = subXML_NoFile()
            ' False for append means any file at this path is created or overwritten. The
            ' directory must already exist; otherwise the constructor throws, since this branch
            ' has no Try.
            Dim objSW As StreamWriter = New StreamWriter(strXml画面定義_File, False, Shift_JIS)
            ' Writing before parsing means later runs load this file, so edits made to it then
            ' take the place of the built-in defaults.
            serializer.Serialize(objSW, xml画面定義)
            objSW.Close()
            ' Parses the in-memory object directly instead of reading the new file back from disk.
            subXml_to_項目Data(xml画面定義)
        End If
    End Sub
    ''' <summary>
    ''' Every section and every field is set, including 顧客区分 and 売上値引率, so a file written from this
    ''' object always yields 27 メイン items.
    ''' </summary>
    Private Function subXML_NoFile() As XmlData
        Dim xml画面定義 As XmlData = New XmlData
        With xml画面定義
            ' Column labels only; subXml_to_項目Data never reads this string.
            .Xml = "                             Name,leve,Tag,line,pos1,pos2,pos3,pos4,inde,tabs,Home,Set   ,Memo1,                                                              ,Meno2,"
            ' Every value follows the same layout: label, ten zero-padded numbers, a text cell,
            ' two more text cells and a trailing comma. That makes 15 pieces after Split, of which
            ' FncSetData uses the first 14.
            .Xml会社 = "                       会社 :,0009,001,0000,0000,0000,0000,0000,0000,0000,0000,      ,                                                                    ,     ,"
            .Xml顧客 = "                   顧客番号*:,0009,002,0028,0012,0178,0320,0000,0001,0001,0221,000000,顧客コードを設定してください。  １－９９９９９９９９９９９９９９    ,     ,"
            .Xml登録日 = "                   登録日  ,0009,003,0055,0700,0700,0000,0000,0002,0000,0000,      ,                                                                    ,     ,"
            .Xml最終買上日 = "           最終買上日  ,0009,004,0055,0795,0795,0000,0000,0003,0000,0000,      ,                                                                    ,     ,"
            .Xml削除日 = "                   削除日  ,0009,005,0055,0890,0890,0000,0000,0004,0000,0000,      ,                                                                    ,     ,"

            '[メイン]
            .Xmlメイン = New XmlDataMain
            With .Xmlメイン
                ' 履歴 is the first メイン item and gets list index 0 and mintIndex 0.
                .Xml履歴 = "               履歴コード*:,0009,006,0009,0003,0175,0000,0000,0000,0001,0022,000000,履歴コードを設定してください。  １－９９９９９９９９９９９９９９    ,     ,"
                .Xml顧客名 = "                 顧客名 :,0009,007,0036,0003,0175,0000,0000,0001,0001,0000,      ,顧客名称を設定してください。                                        ,     ,"
                .Xmlカナ = "                   カナ名 :,0009,008,0063,0003,0175,0000,0000,0002,0001,0000,      ,カナ名称を設定してください。                                        ,     ,"
                .Xml電話番号 = "             電話番号 :,0009,009,0090,0003,0175,0000,0000,0003,0001,0000,      ,電話番号を設定してください。                                        ,     ,"
                .Xml携帯番号 = "             携帯番号 :,0009,010,0117,0003,0175,0000,0000,0004,0001,0000,      ,携帯番号を設定してください。                                        ,     ,"
                .XmlFAX番号 = "               FAX番号 :,0009,011,0144,0003,0175,0000,0000,0005,0001,0000,      ,ＦＡＸ番号を設定してください。                                      ,     ,"
                ' Rows need not follow tag order: 郵便番号 has tag 14, while メール and メール1, written
                ' later, have tags 12 and 13.
                .Xml郵便番号 = "             郵便番号*:,0009,014,0171,0003,0175,0000,0000,0006,0001,0024,      ,郵便番号を設定してください。                                        ,     ,"
                .Xml住所1 = "            (〒)住所－１ :,0009,015,0198,0003,0175,0000,0000,0007,0001,0000,      ,住所－１(郵便番号対応分)を設定してください。                        ,     ,"
                .Xml住所2 = "                住所－２ :,0009,016,0225,0003,0175,0000,0000,0008,0001,0000,      ,住所－２を設定してください。                                        ,     ,"
                .Xml住所3 = "                住所－３ :,0009,017,0252,0003,0175,0000,0000,0009,0001,0000,      ,住所－３を設定してください。                                        ,     ,"
                .Xmlメール = "         メールアドレス*:,0009,012,0279,0003,0175,0000,0000,0010,0001,0000,      ,メールアドレスを設定してください。                                  ,     ,"
                .Xmlメール1 = "      メールアドレス１*:,0009,013,0306,0003,0175,0000,0000,0011,0001,0000,      ,メールアドレス１を設定してください。                                ,     ,"
                .Xml備考 = "                     備考 :,0009,056,0337,0003,0175,0000,0000,0012,0001,0000,      ,備考を設定してください。                                            ,     ,"
                ' Unlike the rows above, this row also has a nonzero pos3 (801) and home value 3.
                .Xml加入店 = "               加入店舗*:,0009,019,0009,0577,0749,0801,0000,0013,0001,0003,000000,加入店番号を設定してください。  １－９９９９９                      ,     ,"
                .Xml担当者 = "                 担当者 :,0009,020,0036,0577,0749,0801,0000,0014,0001,0014,000000,担当者コードを設定してください。  １－９９９９９                    ,     ,"
                .Xml入会日 = "                 入会日 :,0009,021,0063,0577,0749,0000,0000,0015,0001,0000,000000,入会日付を設定してください。                                        ,     ,"
                .Xml生年月日 = "             生年月日 :,0009,027,0090,0577,0749,0000,0000,0016,0001,0000,000000,生年月日を設定してください。                                        ,     ,"
                ' Its NewSet piece "000001" differs from the "000000" used by most rows and is
                ' kept as text.
                .Xml性別 = "                     性別 :,0009,028,0117,0577,0749,0776,0000,0017,0001,0000,000001,性別を設定してください。  1-女性  2-男性                            ,     ,"
                .Xml結婚 = "                     結婚 :,0009,029,0144,0577,0749,0776,0000,0018,0001,0000,000001,結婚を設定してください。  1-既婚  2-未婚                            ,     ,"
                .Xml職業 = "                     職業 :,0009,030,0171,0577,0749,0835,0000,0019,0001,0000,000000,職業を設定してください。                                            ,     ,"
                .Xml地区 = "                     地区 :,0009,031,0198,0577,0749,0835,0000,0020,0001,0013,000000,地区を設定してください。                                            ,     ,"
                .Xmlランク = "                 ランク :,0009,032,0225,0577,0749,0000,0000,0021,0001,0000,000000,ランクを設定してください。                                          ,     ,"
                ' The prompt contains full-width spaces between its options; only the surrounding
                ' padding is trimmed.
                .XmlDM送付 = "               ＤＭ送付 :,0009,024,0252,0577,0749,0776,0000,0022,0001,0000,000000,ＤＭ送付を設定してください。０-送付　１-しない　２-エラー　　　　   ,     ,"
                ' Rows like this one carry a label with no colon and only pos1 set (680); pos2 to
                ' pos4 are 0.
                .Xml買上集計 = "     買上履歴集計しない,0009,023,0337,0680,0000,0000,0000,0025,0001,0000,000001,集計しない場合はチェックしてください。                              ,     ,"
                .Xmlメール送付 = "     メール送付しない,0009,025,0337,0850,0000,0000,0000,0026,0001,0000,000001,発行しない場合はチェックしてください。                              ,     ,"
                ' These two optional rows repeat the tag and line of メール and メール1 (12/279 and
                ' 13/306) but use pos1/pos2 577/749 instead of 3/175.
                .Xml顧客区分 = "             顧客区分 :,0009,012,0279,0577,0749,0000,0000,0023,0001,0000,      ,顧客区分を設定してください。                                  ,     ,"
                .Xml売上値引率 = "         売上値引率 :,0009,013,0306,0577,0749,0000,0000,0024,0001,0000,      ,売上値引率を設定してください。                                ,     ,"
            End With

            '[情報]
            .Xml情報 = New XmlDataInfo
            With .Xml情報
                .Xml顧客名 = "                 顧客名 :,0009,026,0009,0003,0175,0000,0000,0000,0000,0000,      ,                                                                    ,     ,"
                ' 自由 rows alternate between pos1 3 and 500, and the line advances by 30 after
                ' every second row (46, 76, 106, 136).
                .Xml自由1 = "            自由区分－１*:,0009,033,0046,0003,0175,0230,0000,0001,0001,0013,000000,自由区分－１を設定してください。                                    ,     ,"
                .Xml自由2 = "            自由区分－２*:,0009,034,0046,0500,0672,0727,0000,0002,0001,0013,000000,自由区分－２を設定してください。                                    ,     ,"
                .Xml自由3 = "            自由区分－３*:,0009,035,0076,0003,0175,0230,0000,0003,0001,0013,000000,自由区分－３を設定してください。                                    ,     ,"
                .Xml自由4 = "            自由区分－４*:,0009,036,0076,0500,0672,0727,0000,0004,0001,0013,000000,自由区分－４を設定してください。                                    ,     ,"
                .Xml自由5 = "            自由区分－５*:,0009,037,0106,0003,0175,0230,0000,0005,0001,0013,000000,自由区分－５を設定してください。                                    ,     ,"
                .Xml自由6 = "            自由区分－６*:,0009,038,0106,0500,0672,0727,0000,0006,0001,0013,000000,自由区分－６を設定してください。                                    ,     ,"
                .Xml自由7 = "            自由区分－７*:,0009,038,0136,0003,0175,0230,0000,0007,0001,0013,000000,自由区分－７を設定してください。                                    ,     ,"

                ' 保有1 to 保有16 form a four-by-four grid. Line steps through 210, 245, 280 and 315,
                ' and pos1 through 8, 258, 508 and 758, with pos2 always pos1 + 137.
                .Xml保有1 = "                   保有1 :,0009,038,0210,0008,0145,0000,0000,0008,0000,0000,000000,                                                                    ,     ,"
                .Xml保有2 = "                   保有2 :,0009,038,0210,0258,0395,0000,0000,0009,0000,0000,000000,                                                                    ,     ,"
                .Xml保有3 = "                   保有3 :,0009,038,0210,0508,0645,0000,0000,0010,0000,0000,000000,                                                                    ,     ,"
                .Xml保有4 = "                   保有4 :,0009,038,0210,0758,0895,0000,0000,0011,0000,0000,000000,                                                                    ,     ,"
                .Xml保有5 = "                   保有5 :,0009,038,0245,0008,0145,0000,0000,0012,0000,0000,000000,                                                                    ,     ,"
                .Xml保有6 = "                   保有6 :,0009,038,0245,0258,0395,0000,0000,0013,0000,0000,000000,                                                                    ,     ,"
                .Xml保有7 = "                   保有7 :,0009,038,0245,0508,0645,0000,0000,0014,0000,0000,000000,                                                                    ,     ,"
                .Xml保有8 = "                   保有8 :,0009,038,0245,0758,0895,0000,0000,0015,0000,0000,000000,                                                                    ,     ,"
                .Xml保有9 = "                   保有9 :,0009,038,0280,0008,0145,0000,0000,0016,0000,0000,000000,                                                                    ,     ,"
                .Xml保有10 = "                 保有10 :,0009,038,0280,0258,0395,0000,0000,0017,0000,0000,000000,                                                                    ,     ,"
                .Xml保有11 = "                 保有11 :,0009,038,0280,0508,0645,0000,0000,0018,0000,0000,000000,                                                                    ,     ,"
                .Xml保有12 = "                 保有12 :,0009,038,0280,0758,0895,0000,0000,0019,0000,0000,000000,                                                                    ,     ,"
                .Xml保有13 = "                 保有13 :,0009,038,0315,0008,0145,0000,0000,0020,0000,0000,000000,                                                                    ,     ,"
                .Xml保有14 = "                 保有14 :,0009,038,0315,0258,0395,0000,0000,0021,0000,0000,000000,                                                                    ,     ,"
                .Xml保有15 = "                 保有15 :,0009,038,0315,0508,0645,0000,0000,0022,0000,0000,000000,                                                                    ,     ,"
                .Xml保有16 = "                 保有16 :,0009,038,0315,0758,0895,0000,0000,0023,0000,0000,000000,                                                                    ,     ,"
            End With

            '[売掛・ポイント]
            .Xml売掛ポイント = New XmlDataUrikakePoint
            With .Xml売掛ポイント
                .Xml顧客名 = "                 顧客名 :,0009,039,0009,0003,0175,0000,0000,0000,0000,0000,      ,                                                                    ,     ,"
                ' Label without a colon, with only pos1 set (72); its prompt is the only 売掛ポイント
                ' memo phrased as a checkbox instruction.
                .Xml売掛 = "               売掛管理する,0009,040,0045,0072,0000,0000,0000,0001,0001,0000,000001,売掛しない場合にチェックしてください。                              ,     ,"
                .Xml売掛親コード = "     売掛親コード*:,0009,041,0075,0003,0175,0280,0000,0002,0001,0221,000000,顧客コードを設定してください。                                      ,     ,"
                .Xml限度額 = "                 限度額 :,0009,043,0105,0003,0175,0000,0000,0003,0001,0000,000000,限度額を設定してください。                                          ,     ,"
                .Xml締日1 = "                    締日 :,0009,044,0184,0165,0000,0000,0000,0004,0001,0000,000000,締め日を設定してください。                                          ,     ,"
                .Xmlサイト1 = "                サイト :,0009,045,0206,0165,0000,0000,0000,0005,0001,0000,000000,サイトを設定してください。                                          ,     ,"
                .Xml締日2 = "                      ②  ,0009,046,0184,0260,0000,0000,0000,0006,0001,0000,000000,締め日を設定してください。                                          ,     ,"
                .Xmlサイト2 = "                    ②  ,0009,047,0206,0260,0000,0000,0000,0007,0001,0000,000000,サイトを設定してください。                                          ,     ,"
                .Xml締日3 = "                      ③  ,0009,048,0184,0358,0000,0000,0000,0008,0001,0000,000000,締め日を設定してください。                                          ,     ,"
                .Xmlサイト3 = "                    ③  ,0009,049,0206,0358,0000,0000,0000,0009,0001,0000,000000,サイトを設定してください。                                          ,     ,"
                .Xml締日4 = "                      ④  ,0009,050,0184,0455,0000,0000,0000,0010,0001,0000,000000,締め日を設定してください。                                          ,     ,"
                .Xmlサイト4 = "                    ④  ,0009,051,0206,0455,0000,0000,0000,0011,0001,0000,000000,サイトを設定してください。                                          ,     ,"
                .Xml売掛残高 = "             売掛残高 :,0009,043,0250,0003,0175,0000,0000,0012,0001,0000,000000,売掛残高を設定してください。                                          ,     ,"
                ' Labels may contain half-width katakana; Trim removes only the padding around
                ' them.
                .Xml最終ポイント = "        最終ﾎﾟｲﾝﾄ :,0009,055,0045,0577,0750,0000,0000,0013,0001,0000,000000,最終ポイントを設定してください。                                    ,     ,"
                .Xml最終ポイント日 = "最終ﾎﾟｲﾝﾄ更新日 :,0009,054,0075,0577,0750,0000,0000,0014,0001,0000,000000,最終ポイント更新日を設定してください。                              ,     ,"
                .Xml最終ポイント時 = "  最終ﾎﾟｲﾝﾄ時間 :,0009,058,0105,0577,0750,0000,0000,0015,0001,0000,000000,最終ポイント時間を設定してください。                                ,     ,"
                .Xmlポイントランク = " ポイントランク :,0009,057,0135,0577,0750,0000,0000,0016,0001,0000,000000,ポイントランクを設定してください。                                  ,     ,"
                .Xml売価区分 = "             売価区分 :,0009,053,0165,0577,0750,0000,0000,0017,0001,0000,000000,売価区分を設定してください。                                        ,     ,"
                ' Like 顧客 and 紹介者, this row has home value 221 and a nonzero pos3 (858).
                .Xml親番号 = "                 親番号*:,0009,018,0195,0577,0750,0858,0000,0018,0001,0221,000000,顧客親番号を設定してください。  １－９９９９９９９９９９９９９９    ,     ,"
                .Xml得意先 = "                 得意先 :,0009,042,0225,0577,0750,0000,0000,0019,0001,0000,000000,得意先コードを設定してください。                                    ,     ,"
                .Xml紹介者 = "                 紹介者 :,0009,022,0255,0577,0750,0858,0000,0020,0001,0221,000000,顧客コードを設定してください。  １－９９９９９９９９９９９９９９    ,     ,"
            End With

            '[家族]
            .Xml家族 = New XmlDataFamily
            With .Xml家族
                ' Same text as the 顧客名 row of 売掛ポイント, tag 39 included; the その他 section repeats it
                ' again.
                .Xml顧客名 = "                 顧客名 :,0009,039,0009,0003,0175,0000,0000,0000,0000,0000,      ,                                                                    ,     ,"

                ' The first family group has labels without a number or colon; later groups read
                ' like "続柄2 :".
                .Xml続柄1 = "                   続柄   ,0009,007,0072,0175,0000,0000,0000,0001,0001,0000,      ,続柄1を設定してください。                                        ,     ,"
                .Xml家族名1 = "               家族名   ,0009,007,0072,0257,0000,0000,0000,0002,0001,0000,      ,家族名1を設定してください。                                        ,     ,"
                .Xml誕生日1 = "               誕生日   ,0009,007,0072,0429,0000,0000,0000,0003,0001,0000,      ,誕生日1を設定してください。                                        ,     ,"
                .Xml備考1 = "                   備考   ,0009,007,0072,0567,0000,0000,0000,0004,0001,0000,      ,備考1を設定してください。                                        ,     ,"

                .Xml続柄2 = "                   続柄2 :,0009,007,0100,0175,0000,0000,0000,0005,0001,0000,      ,続柄2を設定してください。                                        ,     ,"
                .Xml家族名2 = "               家族名2 :,0009,007,0100,0257,0000,0000,0000,0006,0001,0000,      ,家族名2を設定してください。                                        ,     ,"
                .Xml誕生日2 = "               誕生日2 :,0009,007,0100,0429,0000,0000,0000,0007,0001,0000,      ,誕生日2を設定してください。                                        ,     ,"
                .Xml備考2 = "                   備考2 :,0009,007,0100,0567,0000,0000,0000,0008,0001,0000,      ,備考2を設定してください。                                        ,     ,"

                .Xml続柄3 = "                   続柄3 :,0009,007,0128,0175,0000,0000,0000,0009,0001,0000,      ,続柄3を設定してください。                                        ,     ,"
                .Xml家族名3 = "               家族名3 :,0009,007,0128,0257,0000,0000,0000,0010,0001,0000,      ,家族名3を設定してください。                                        ,     ,"
                .Xml誕生日3 = "               誕生日3 :,0009,007,0128,0429,0000,0000,0000,0011,0001,0000,      ,誕生日3を設定してください。                                        ,     ,"
                .Xml備考3 = "                   備考3 :,0009,007,0128,0567,0000,0000,0000,0012,0001,0000,      ,備考3を設定してください。                                        ,     ,"

                .Xml続柄4 = "                   続柄4 :,0009,007,0156,0175,0000,0000,0000,0013,0001,0000,      ,続柄4を設定してください。                                        ,     ,"
                .Xml家族名4 = "               家族名4 :,0009,007,0156,0257,0000,0000,0000,0014,0001,0000,      ,家族名4を設定してください。                                        ,     ,"
                .Xml誕生日4 = "               誕生日4 :,0009,007,0156,0429,0000,0000,0000,0015,0001,0000,      ,誕生日4を設定してください。                                        ,     ,"
                .Xml備考4 = "                   備考4 :,0009,007,0156,0567,0000,0000,0000,0016,0001,0000,      ,備考4を設定してください。                                        ,     ,"

                .Xml続柄5 = "                   続柄5 :,0009,007,0184,0175,0000,0000,0000,0017,0001,0000,      ,続柄5を設定してください。                                        ,     ,"
                .Xml家族名5 = "               家族名5 :,0009,007,0184,0257,0000,0000,0000,0018,0001,0000,      ,家族名5を設定してください。                                        ,     ,"
                .Xml誕生日5 = "               誕生日5 :,0009,007,0184,0429,0000,0000,0000,0019,0001,0000,      ,誕生日5を設定してください。                                        ,     ,"
                .Xml備考5 = "                   備考5 :,0009,007,0184,0567,0000,0000,0000,0020,0001,0000,      ,備考5を設定してください。                                        ,     ,"

                .Xml続柄6 = "                   続柄6 :,0009,007,0212,0175,0000,0000,0000,0021,0001,0000,      ,続柄6を設定してください。                                        ,     ,"
                .Xml家族名6 = "               家族名6 :,0009,007,0212,0257,0000,0000,0000,0022,0001,0000,      ,家族名6を設定してください。                                        ,     ,"
                .Xml誕生日6 = "               誕生日6 :,0009,007,0212,0429,0000,0000,0000,0023,0001,0000,      ,誕生日6を設定してください。                                        ,     ,"
                .Xml備考6 = "                   備考6 :,0009,007,0212,0567,0000,0000,0000,0024,0001,0000,      ,備考6を設定してください。                                        ,     ,"

                .Xml続柄7 = "                   続柄7 :,0009,007,0240,0175,0000,0000,0000,0025,0001,0000,      ,続柄7を設定してください。                                        ,     ,"
                .Xml家族名7 = "               家族名7 :,0009,007,0240,0257,0000,0000,0000,0026,0001,0000,      ,家族名7を設定してください。                                        ,     ,"
                .Xml誕生日7 = "               誕生日7 :,0009,007,0240,0429,0000,0000,0000,0027,0001,0000,      ,誕生日7を設定してください。                                        ,     ,"
                .Xml備考7 = "                   備考7 :,0009,007,0240,0567,0000,0000,0000,0028,0001,0000,      ,備考7を設定してください。                                        ,     ,"

                .Xml続柄8 = "                   続柄8 :,0009,007,0268,0175,0000,0000,0000,0029,0001,0000,      ,続柄8を設定してください。                                        ,     ,"
                .Xml家族名8 = "               家族名8 :,0009,007,0268,0257,0000,0000,0000,0030,0001,0000,      ,家族名8を設定してください。                                        ,     ,"
                .Xml誕生日8 = "               誕生日8 :,0009,007,0268,0429,0000,0000,0000,0031,0001,0000,      ,誕生日8を設定してください。                                        ,     ,"
                .Xml備考8 = "                   備考8 :,0009,007,0268,0567,0000,0000,0000,0032,0001,0000,      ,備考8を設定してください。                                        ,     ,"
            End With

            '[その他]
            .Xmlその他 = New XmlDataOthers
            With .Xmlその他
                .Xml顧客名 = "                 顧客名 :,0009,039,0009,0003,0175,0000,0000,0000,0000,0000,      ,                                                                    ,     ,"
                .Xmlメモ2 = "                   メモ2 :,0009,007,0052,0003,0175,0000,0000,0001,0001,0000,      ,メモ2を設定してください。                                        ,     ,"
                ' Like the 顧客名 rows, this row has tab stop 0 and a blank prompt, so its mstrMemo1
                ' trims to "".
                .Xmlキャンペーン = " キャンペーン情報 :,0009,007,0152,0003,0175,0000,0000,0002,0000,0000,      ,                                                              ,     ,"
            End With
        End With

        ' The same object is serialized to disk and then parsed by the caller, so file and memory
        ' match after the first run.
        Return xml画面定義
    End Function
End Class
