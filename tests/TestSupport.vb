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
    ''' second branch). setup runs on the database before the form loads.</summary>
    Public Function OpenMainForm(Optional ByVal setup As Action = Nothing) As mFrmH1001AFT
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
        If setup IsNot Nothing Then setup()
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

    ''' <summary>A dialog's own control or value by its member name (the stand-ins' controls have no designer name).</summary>
    Public Function Fld(Of T)(ByVal obj As Object, ByVal strName As String) As T
        Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
        Dim fi As FieldInfo = obj.GetType.GetField(strName, flags)
        Return CType(If(fi IsNot Nothing, fi.GetValue(obj), obj.GetType.GetProperty(strName, flags).GetValue(obj)), T)
    End Function

    ''' <summary>Presses function key n of the main form (13-24 on the Shift page), answering what it opens.</summary>
    Public Sub Press(ByVal frm As mFrmH1001AFT, ByVal n As Integer, Optional ByVal answer As DialogResult = DialogResult.Yes,
                     Optional ByVal handler As Action(Of Form) = Nothing)
        If n > 12 Then frm.CntFP.cntsubFP_Disp(2)
        Answering(Sub() frm.CntFP.cntFkey_Down_Chk(n), answer, handler)
        If n > 12 Then frm.CntFP.cntsubFP_Disp(1)
    End Sub

    ''' <summary>A key pressed in a box, as Windows hands it on: the box's command keys, then the form (KeyPreview),
    ''' then the box; what it opens is answered.</summary>
    Public Sub PressKey(ByVal box As Control, ByVal key As Keys, Optional ByVal handler As Action(Of Form) = Nothing)
        box.Focus()
        Answering(Sub()
                      Dim msg As Message = Message.Create(box.Handle, &H100, New IntPtr(key), IntPtr.Zero)
                      If Not box.PreProcessMessage(msg) Then Deliver(box, msg)
                  End Sub, , handler)
    End Sub

    ''' <summary>Hands a window message to a control, as its window does.</summary>
    Public Sub Deliver(ByVal ctl As Control, ByVal msg As Message)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {msg})
    End Sub

    ''' <summary>Types a value into a box and presses Return.</summary>
    Public Sub Type(ByVal box As Control, ByVal strText As String, Optional ByVal handler As Action(Of Form) = Nothing)
        box.Focus()
        box.Text = strText
        PressKey(box, Keys.Return, handler)
    End Sub

    ''' <summary>Types a customer code in the main form and presses Return.</summary>
    Public Sub EnterCode(ByVal frm As mFrmH1001AFT, ByVal strCode As String)
        Type(Ctl(Of Control)(frm, "txt顧客コード"), strCode)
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
