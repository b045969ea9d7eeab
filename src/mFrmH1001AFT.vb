' Declares the main window as a Windows Forms form: Main starts it on an STA thread, the
' constructor builds its controls through InitializeComponent, and Dispose releases the designer
' container. The form holds a header panel, a function-key panel and a tab control whose five
' pages each host one user control. Integer codes 0 to 7 and mint処理区分 hold the current processing
' mode, and Fkey has 25 flags, indexes 0 to 24.
Imports clsZIPMF

''' <summary>
''' 顧客マスタメンテナンスフォーム
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrmH1001AFT
    Inherits System.Windows.Forms.Form

    'クラス定数
    Private mint処理区分 As Integer            '処理区分コード

    ''' <summary>
    ''' Eight distinct codes, 0 through 7, one per processing mode; values kept in mint処理区分 are
    ''' meant to match one of them.
    ''' </summary>
    Private Const フリー As Integer = 0         'フリー
    Private Const 新規 As Integer = 1           '新規
    Private Const 変更 As Integer = 2           '変更
    Private Const 削除 As Integer = 3           '削除
    Private Const 出力 As Integer = 4           '出力
    Private Const 印字 As Integer = 5           '印字
    Private Const 設定 As Integer = 6           '設定
    Private Const 消去 As Integer = 7           '消去

    'クラス変数
    Private Fkey(24) As Boolean                    'Fキー制御用
    ''' <summary>
    ''' Created when the field is initialised, so it already exists before InitializeComponent runs;
    ''' it is separate from the designer field lbl処理区分.
    ''' </summary>
    Private mlbl処理区分 As New Windows.Forms.Label

    'フォームの定義体
    Private mFormDefineXml As FormDefineXml

    ''' <summary>
    ''' Controls declared below stay Nothing until InitializeComponent has run, so any setup must
    ''' follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment; Application.Run blocks until this form
    ''' closes.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New mFrmH1001AFT())
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalisation, so the managed container is
        ' left alone; it may also be Nothing if no components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to this control; assigning a new instance moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents CntHP As cntHaedPanel.cntHeadPanel

    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents Tab顧客 As System.Windows.Forms.TabControl
    Friend WithEvents FrmKey As System.Windows.Forms.GroupBox
    Friend WithEvents lbl削除日 As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上日 As System.Windows.Forms.Label
    Friend WithEvents lbl登録日 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客コード As System.Windows.Forms.Label
    Friend WithEvents lbl処理区分 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents tabInfo As System.Windows.Forms.TabPage
    Friend WithEvents TabPageInfo1 As H1001AFT.TabPageInfo
    Friend WithEvents tabUrikakePoint As System.Windows.Forms.TabPage
    Friend WithEvents tabFamily As System.Windows.Forms.TabPage
    Friend WithEvents tabOthers As System.Windows.Forms.TabPage
    Friend WithEvents TabPageUrikakePoint1 As H1001AFT.TabPageUrikakePoint
    Friend WithEvents TabPageFamily1 As H1001AFT.TabPageFamily
    Friend WithEvents TabPageOthers1 As H1001AFT.TabPageOthers
    Friend WithEvents tabMain As System.Windows.Forms.TabPage
    Friend WithEvents TabPageMain1 As H1001AFT.TabPageMain
End Class
