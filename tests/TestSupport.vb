' Test helpers: start the main form as the program starts it, on a fresh database file, answer the modal
' message boxes it opens, and reach its controls and rows.
Imports System.Reflection
Imports Oracle.DataAccess.Client

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSupport

    ''' <summary>Texts of the message boxes answered while Answering ran.</summary>
    Public glstMessages As New List(Of String)

    ''' <summary>A fresh start on a new database file, with the module's objects as the program creates them. The
    ''' test host's folder is not the program's, so the test opens the database as a calling menu does (Load's
    ''' second branch).</summary>
    Public Function OpenMainForm() As mFrmH1001AFT
        If gobjCommDB IsNot Nothing Then gobjCommDB.mcnnMate.Close()
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DB", "H1001AFT.db"))
        gobjCommDB = New clsCommDB.mclsCommDB
        gobjCommDB.mstrPATH = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Assert.True(gobjCommDB.pfc共通開始(Nothing))
        Assert.True(gobjCommDB.pfcDBOpen)
        mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo = New clsTENPO.mclsTENPO
        gobjZipmf = New clsZIPMF.mclsZIPMF
        gobjSname = New clsSNAME.mclsSNAME
        gobjKmf = New clsKMF.mclsKMF
        gobjSKmf = New clsSKMF.mclsSKMF
        gobjTanto = New clsTANTO.mclsTANTO
        gobjKikaKmf = New clsKIKAMF.mclsKIKAMF
        gobjPassWord = New cls共通.mFrmPassWord
        gobjFrm郵便 = New H1060MT.frmH1060MT
        gobj顧客JAN = New cls共通.mClsＪＡＮ管理
        GFrm元号変換 = New Frm元号変換
        Dim frm As New mFrmH1001AFT
        frm.Show()
        Pump()
        Return frm
    End Function

    Public Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ''' <summary>Runs act while every modal dialog it opens is answered: a message box with answer (its text kept
    ''' in glstMessages), any other dialog by handler.</summary>
    Public Sub Answering(ByVal act As Action, Optional ByVal answer As DialogResult = DialogResult.OK,
                         Optional ByVal handler As Action(Of Form) = Nothing)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If Not frm.Modal OrElse Not frm.Visible Then Continue For
                    Dim fld As FieldInfo = frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If fld IsNot Nothing Then
                        glstMessages.Add(CStr(fld.GetValue(frm)))
                        frm.DialogResult = answer
                    ElseIf handler IsNot Nothing Then
                        handler(frm)
                    Else
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        glstMessages.Clear()
        tmr.Start()
        Try
            act()
            Pump()
        Finally
            tmr.Stop()
        End Try
    End Sub

    ''' <summary>A control of the form or one of its pages, by its designer name.</summary>
    Public Function Ctl(Of T As Control)(ByVal parent As Control, ByVal strName As String) As T
        Return DirectCast(parent.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>Types text into a box and leaves it, as the user does with Tab.</summary>
    Public Sub Enter(ByVal box As Control, ByVal strText As String)
        box.Focus()
        box.Text = strText
        box.FindForm().SelectNextControl(box, True, True, True, True)
        Pump()
    End Sub

    ''' <summary>Types into a box and leaves it as Return on the customer code does: focus to the header panel.</summary>
    Public Sub EnterToHeader(ByVal frm As mFrmH1001AFT, ByVal box As Control, ByVal strText As String)
        box.Focus()
        box.Text = strText
        frm.CntHP.Focus()
        Pump()
    End Sub

    ''' <summary>Rows of the program's database for a query with :P0, :P1 … bound to the values.</summary>
    Public Function Rows(ByVal strSql As String, ByVal ParamArray values() As Object) As DataTable
        Dim cmd As New OracleCommand(strSql, gobjCommDB.mcnnMate)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.Add(New OracleParameter("P" & i, values(i)))
        Next
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader())
        Return dt
    End Function

End Module
