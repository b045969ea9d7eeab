' 顧客マスタメンテの共通定数 (mFrmH1001AFT.FormEvents.vb が Imports H1001AFT.mFrmH1001AFT_CntCreate で参照する)
Module mFrmH1001AFT_CntCreate

    ''' <summary>
    ''' ポイント換算表 (社員区分) の SNAME 大分類。SUB = 区分、VALUE1 = 付与ポイント。
    ''' ポイント残高修正 type 2 (SNAME 999/155 VALUE1 = 2) で FrmH1001AFT_POINT_Chg に渡される。
    ''' </summary>
    Public Const SYAIN_KBN As Integer = 16

End Module
