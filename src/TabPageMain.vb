' Declares the designer-managed part of a user control: a set of labels and two check boxes held
' as WithEvents fields, plus a few fields for the control's own state. Dispose releases the
' designer's component container first and then hands off to the base control, so anything the
' container owns is released together with the control.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TabPageMain
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base control is always torn down.
        Try
            ' Managed components are released only on explicit disposal (disposing is True), not
            ' on the finalizer path; components stays Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events, and Friend
    ''' exposes the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents lbl履歴名前 As System.Windows.Forms.Label
    Friend WithEvents lblDMコメント As System.Windows.Forms.Label
    Friend WithEvents lbl入会日 As System.Windows.Forms.Label
    Friend WithEvents lbl加入店 As System.Windows.Forms.Label
    Friend WithEvents lbl郵便番号 As System.Windows.Forms.Label
    Friend WithEvents lbl住所１ As System.Windows.Forms.Label
    Friend WithEvents lbl携帯番号 As System.Windows.Forms.Label
    Friend WithEvents lbl電話番号 As System.Windows.Forms.Label
    Friend WithEvents lblカナ名 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客名 As System.Windows.Forms.Label
    Friend WithEvents lbl履歴コード As System.Windows.Forms.Label
    Friend WithEvents lblDM As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl生年月日 As System.Windows.Forms.Label
    Friend WithEvents lbl性別コメント As System.Windows.Forms.Label
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents lbl加入店名 As System.Windows.Forms.Label
    Friend WithEvents chkメール送付 As System.Windows.Forms.CheckBox
    Friend WithEvents chk買上履歴集計 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl住所３ As System.Windows.Forms.Label
    Friend WithEvents lbl住所２ As System.Windows.Forms.Label
    Friend WithEvents lbl職業名 As System.Windows.Forms.Label
    Friend WithEvents lbl職業 As System.Windows.Forms.Label
    Friend WithEvents lbl地区名 As System.Windows.Forms.Label
    Friend WithEvents lbl結婚コメント As System.Windows.Forms.Label
    Friend WithEvents lblランク As System.Windows.Forms.Label
    Friend WithEvents lbl地区 As System.Windows.Forms.Label
    Friend WithEvents lbl結婚 As System.Windows.Forms.Label
    Friend WithEvents lblFAX番号 As System.Windows.Forms.Label
    Friend WithEvents lblメールアドレス１ As System.Windows.Forms.Label
    Friend WithEvents lblメールアドレス As System.Windows.Forms.Label
    Friend WithEvents lbl担当者名 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者 As System.Windows.Forms.Label
    Friend WithEvents lblKFLG As System.Windows.Forms.Label
    Friend WithEvents lblNBRITU As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds one clsKMF.mclsKMF.Data value privately for this control.
    ''' </summary>
    Private _udtKMF As clsKMF.mclsKMF.Data

    '次に移動するタブ
    Public nextTabPage As TabPage

    ''' <summary>
    ''' Boolean field that stays False until code sets it.
    ''' </summary>
    Private ExistEnabledControl As Boolean

End Class
