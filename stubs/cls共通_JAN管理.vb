' Stand-in for the maker's customer label / JAN code class (cls共通.mClsＪＡＮ管理); pure computation, no database.
Option Strict On

Namespace Global.cls共通

    ''' <summary>
    ''' 顧客ラベル(JAN)の解読。ラベル区分 mintKYAKU_Label_CD が 0 なら入力をそのまま顧客コードとする。
    ''' 0 以外なら 13 桁の入力は「区分の数字 + 顧客コード + チェックディジット」の JAN-13 とみなし顧客コードを取り出す。
    ''' 13 桁未満の入力は手入力の顧客コードとしてそのまま通す。
    ''' </summary>
    Public Class mClsＪＡＮ管理

        Public mblnJAN_Check As Boolean = True  'チェックディジットを検査する
        Public mlngInJAN As Long                '入力コード
        Public mintKYAKU_Label_CD As Integer    '顧客ラベル区分(JAN の先頭の数字、0=ラベル無し)
        Public mlngOutJAN As Long               '顧客コード
        Public mintErr_CD As Integer            '1=桁数 2=チェックディジット 3=顧客ラベルでない 4=数値

        ''' <summary>mlngInJAN を解読して mlngOutJAN へ。エラーの時は False と mintErr_CD。</summary>
        Public Function Fnc顧客ラベル処理() As Boolean
            Dim strJAN As String = CStr(mlngInJAN)
            Dim strPre As String = CStr(mintKYAKU_Label_CD)

            mlngOutJAN = 0
            mintErr_CD = 0
            If mlngInJAN <= 0 Then
                mintErr_CD = 4
            ElseIf strJAN.Length > 13 Then
                mintErr_CD = 1
            ElseIf mintKYAKU_Label_CD = 0 OrElse strJAN.Length < 13 Then
                mlngOutJAN = mlngInJAN
            ElseIf Not strJAN.StartsWith(strPre) OrElse strPre.Length > 11 Then
                mintErr_CD = 3
            ElseIf mblnJAN_Check AndAlso fncチェックディジット(strJAN.Substring(0, 12)) <> strJAN.Substring(12, 1) Then
                mintErr_CD = 2
            Else
                mlngOutJAN = CLng(strJAN.Substring(strPre.Length, 12 - strPre.Length))
                If mlngOutJAN = 0 Then mintErr_CD = 4
            End If
            Return mintErr_CD = 0
        End Function

        ''' <summary>JAN-13 のチェックディジット(モジュラス10 ウェイト3・1)</summary>
        Private Shared Function fncチェックディジット(str12 As String) As String
            Dim intSum As Integer = 0
            For i As Integer = 0 To 11
                intSum += CInt(str12.Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
            Next
            Return CStr((10 - intSum Mod 10) Mod 10)
        End Function

    End Class

End Namespace
